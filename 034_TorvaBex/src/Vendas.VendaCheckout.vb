' Handles the checkout side of the sales front end: it reports the backup outcome by SMS and
' email, lists pending delivery orders as JSON and flags them as checked out, and discards
' unfinished payment lines. It also records a received payment in gw_caixa_detalha and opens the
' ECF, calculator, note-counter and discount dialogs. Most public methods call Inicializar() first
' and make sure the license data is loaded, because licenca.Cliente(0).DadosFiscais supplies the
' IdLoja and NumeroCaixa values placed in the queries. Database work goes through
' utilitarios.RealizaConecaoMysqlDataTable or ExecutaConsulta. Most errors are rethrown as a new
' Exception that keeps only the message. Dialog results come back through the shared fields
' _calculadoraConfirmaValor and _calculadoraValorCalculado.
Imports GwLicenca
Imports System.Data.SqlClient
Imports CytaRio
Imports MireVel
Imports GwEstoque
Imports GwCadastro.Cadastro
Imports GwFiscal
Imports GwTef
Imports GwEnum
Imports GwEnum.Requisicoes
Imports Newtonsoft.Json

Partial Public Class Vendas

   
    ''' <summary>
    ''' Runs only when BackupLogAtivo is set. It sends an SMS when both DDD and phone are
    ''' configured, then an email when the address passes ValidaEmail. Each message states whether
    ''' _ocorrencia holds text ("COM OCORRENCIA") or is empty ("SEM OCORRENCIA"). Failures at this
    ''' outer level are caught here and do not reach the caller.
    ''' </summary>
    Private Sub EnvioLogBackup()
        Try
            If configuracao.Geral.BackupLogAtivo = True Then

                ' Both the DDD and the phone number must be non-empty. If either is blank, the SMS
                ' step is skipped and the email still runs.
                If Not String.IsNullOrEmpty(configuracao.Geral.BackupErroDdd) And Not String.IsNullOrEmpty(configuracao.Geral.BackupErroTelefone) Then
                    Try
                        utilitarios.EnviaSms(New cls_sms_envio With {
                    .Ddd = configuracao.Geral.BackupErroDdd, .Telefone = configuracao.Geral.BackupErroTelefone,
                    .Mensagem = "Backup realizado: " & IIf(String.IsNullOrEmpty(_ocorrencia), "SEM OCORRENCIA", "COM OCORRENCIA"),
                    .IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja})
                    Catch ex As Exception
                        ' The SMS error is appended before the email is built. The email body
                        ' therefore carries this error and is marked as having an occurrence.
                        _ocorrencia += "<br>Erro ao envia o SMS: " & ex.Message
                    End Try
                End If

                If utilitarios.ValidaEmail(configuracao.Geral.BackupErroEmail) = True Then
                    Try
                        utilitarios.EnviaEmail(Urls.emailServidorSmtpEmail, configuracao.Geral.BackupErroEmail,
                       "Backup Sistema Gw (" & licenca.Cliente(0).DadosFiscais.Fantasia & ")",
                       "<b>Backup Realizado</b><br>" &
                       "<b>Backup Arquivos Xmls habilitado: " & IIf(configuracao.Geral.BackupNaoRealizarContent = True, "NÃO", "SIM") & "</b><br>" &
                       "<b>Data: " & Date.Now & "</b><br>" &
                       "<b>" & IIf(String.IsNullOrEmpty(_ocorrencia), "SEM OCORRÊNCIA", "COM OCORRÊNCIA") & "</b><br><br>" & _ocorrencia,
                       Urls.emailServidorSmtp, Urls.emailServidorSmtpPorta,
                       Urls.emailServidorSmtpUser, Urls.emailServidorSmtpSenha)
                    Catch ex As Exception
                        ' The email failure is appended to _ocorrencia after both messages are
                        ' sent, so it stays in the field and no message sent here includes it.
                        _ocorrencia += " Erro ao Enviar o EMAIL: " & ex.Message
                    End Try

                End If

            End If
        Catch ex As Exception

        End Try

    End Sub

#Region "Venda Checkout"
    ''' <summary>
    ''' Returns a JSON DataSet with two tables built from the same filter. The filter selects
    ''' integrated delivery orders of this store that have a local_pedido, are not settled (baixa =
    ''' 0) and are not yet checked out. CheckOutPedidos holds one row per integracao_localizador.
    ''' CheckOutDetalhes holds every matching row, for example all item rows of each order.
    ''' </summary>
    Public Function GetPedidosCheckOut() As String
        Try
            Inicializar()

            Dim tbPedidosCheckOut, tbDetalheCheckOut As DataTable
            Dim dsDadosCheckOut As DataSet

            tbPedidosCheckOut = New DataTable
            tbDetalheCheckOut = New DataTable
            dsDadosCheckOut = New DataSet

            ' The license must be loaded before IdLoja is read. A failed load stops the method
            ' before any query runs.
            If licenca.ObterDadosLicenca = False Then
                Throw New Exception("Não foi possível selecionar os dados da licença!")
            End If

            ' GROUP BY integracao_localizador collapses the rows of one order into a single header
            ' row. ORDER BY sequencia keeps the orders in sequence order.
            tbPedidosCheckOut = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_vendas WHERE integracao_id > 0 AND idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' 
            AND local_pedido <> '' AND modulo = 'DELIVERY' AND baixa = 0 AND checkout = 0 GROUP BY integracao_localizador ORDER BY sequencia ASC",, "", "evrafen")

            ' Newtonsoft serializes a DataSet as an object keyed by table name, so consumers look
            ' for these two names in the JSON.
            tbPedidosCheckOut.TableName = "CheckOutPedidos"

            tbDetalheCheckOut = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_vendas WHERE integracao_id > 0 AND idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' 
            AND local_pedido <> '' AND modulo = 'DELIVERY' AND baixa = 0 AND checkout = 0",, "", "evrafen")

            tbDetalheCheckOut.TableName = "CheckOutDetalhes"

            dsDadosCheckOut.Tables.Add(tbPedidosCheckOut)
            dsDadosCheckOut.Tables.Add(tbDetalheCheckOut)

            Return JsonConvert.SerializeObject(dsDadosCheckOut, Formatting.Indented)

        Catch ex As Exception
            ' Only the message survives. The original exception type and stack trace are replaced.
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Sets checkout = 1 on every row whose integracao_localizador equals numeroPedido, under the
    ''' same filter that GetPedidosCheckOut uses. An order with three item rows therefore has all
    ''' three flagged and disappears from the next listing. It returns True whenever no exception
    ''' occurs, even if no row matched.
    ''' </summary>
    Public Function SetPedidoCheckOut(ByVal numeroPedido As Long) As Boolean
        Try
            Inicializar()

            If licenca.ObterDadosLicenca = False Then
                Throw New Exception("Não foi possível selecionar os dados da licença!")
            End If
            utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_vendas SET checkout = 1 WHERE integracao_id > 0 AND idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' AND local_pedido <> '' AND modulo = 'DELIVERY' AND baixa = 0 AND checkout = 0 AND integracao_localizador='" & numeroPedido & "'",, "", "evrafen")
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
#End Region

    ''' <summary>
    ''' Marks as excluded every payment line of this store and this terminal's NumeroCaixa that is
    ''' not excluded, settled or closed and belongs to the BALCAO module. License data is loaded
    ''' only when the client list is empty.
    ''' </summary>
    Public Sub ExcluiFormaPagamentoSemFinalizarBaixa()
        Try
            Inicializar()

            If licenca.Cliente.Count = 0 Then
                licenca.ObterDadosLicenca()
            End If

            utilitarios.RealizaConecaoMysqlDataTable("update gw_caixa_detalha set excluido=1 where excluido=0 And baixa=0 And fechado=0 And idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "' and modulo='BALCAO'",, "", "evrafen")


        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Excludes the pending payment lines of one order across every terminal of the store, since
    ''' the query has no numero_caixa filter. An order number of zero or less does nothing.
    ''' </summary>
    Public Sub ExcluiFormaPagamentoSemFinalizarBaixa(ByVal numeroPedidoExclusao As Long, Optional ByVal numeroCaixaTerminal As Integer = 0)
        Try
            Inicializar()

            If numeroPedidoExclusao > 0 Then

                ' A positive terminal number overwrites NumeroCaixa on the shared license data.
                ' Later queries that use NumeroCaixa, such as the insert in GravaRecebimentoCaixa,
                ' then use this value.
                If numeroCaixaTerminal > 0 Then
                    licenca.Cliente(0).DadosFiscais.NumeroCaixa = numeroCaixaTerminal
                End If


                utilitarios.RealizaConecaoMysqlDataTable("update gw_caixa_detalha set excluido=1 where excluido=0 And baixa=0 And fechado=0 And idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & numeroPedidoExclusao & "'",, "", "evrafen")

            End If


        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Used when a table or card has no order number. It takes the oldest row (id ascending) that
    ''' matches the criteria from MesaMontaSqlMesaCartao and copies its numero_pedido and mesa into
    ''' LancamentoDados, replacing both. It throws when no row exists.
    ''' </summary>
    Public Sub MesaAlteraNumeroPedidoEMesaPorFaltaNumeroPedido()
        Try
            Inicializar()

            Dim tbMesa As New DataTable

            tbMesa = utilitarios.RealizaConecaoMysqlDataTable("select numero_pedido,mesa from gw_vendas where " & MesaMontaSqlMesaCartao(opcaoMontagemSqlEnum.VENDAS_BAIXA_MESA_NUMERO_PEDIDO) & " order by id asc limit 0,1",, "", "evrafen")

            If tbMesa.Rows.Count > 0 Then
                LancamentoDados.NumeroPedido = tbMesa.Rows(0).Item("numero_pedido")
                LancamentoDados.MesaCartao = tbMesa.Rows(0).Item("mesa")
            Else
                Throw New Exception("Nenhum registro para obter o numero de pedido e mesa!")
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Records one payment in four stages. First it validates the value and the module identifiers.
    ''' Next it loads the client and resolves the order number for tables and cards. It then loads
    ''' the payment form and applies the PENDURA and pre-paid checks. Finally it inserts a minimal
    ''' row, re-reads its id and fills every column with an update. portariaSemConsumo lets a zero
    ''' or negative Valor through.
    ''' </summary>
    Public Sub GravaRecebimentoCaixa(Optional ByVal portariaSemConsumo As Boolean = False)
        Try
            Inicializar()

            Dim comandMysql As New DataTable
            Dim mesaAgrupamentoPedido As String = ""
            Dim telefoneCliente As New GwCadastro.cls_cliente_telefone
            Dim tipoConsultaFormaRecebimento As GwCadastro.OpcaoConsultaFormaRecebimentoEnum = GwCadastro.OpcaoConsultaFormaRecebimentoEnum.ID

            If licenca.Cliente.Count <= 0 Then
                If licenca.ObterDadosLicenca = False Then
                    Throw New Exception("Não foi possível obter os dados da licença!")
                End If
            End If

            If Not portariaSemConsumo Then
                If Recebimento.Valor <= 0 Then
                    Throw New Exception("Valor informado inválido!")
                End If
            End If

            ' BALCAO and DELIVERY need NumeroPedido > 0, while MESA and CARTAO need MesaCartao >
            ' 0. Any other module passes without an identifier check.
            Select Case LancamentoDados.Modulo
                Case ModuloSistema.BALCAO
                    If LancamentoDados.NumeroPedido <= 0 Then
                        Throw New Exception("Numero do pedido inválido!")
                    End If
                Case ModuloSistema.CARTAO, ModuloSistema.MESA
                    If LancamentoDados.MesaCartao <= 0 Then
                        Throw New Exception("Numero da Mesa\Cartão inválido!")
                    End If
                Case ModuloSistema.DELIVERY
                    If LancamentoDados.NumeroPedido <= 0 Then
                        Throw New Exception("Numero do pedido inválido!")
                    End If
            End Select

            ' When no client code is given, or the client fails to load, the phone list gets a
            ' single blank, inactive entry. This guarantees that Telefone(0), read in the update
            ' below, exists.
            If Recebimento.CodigoCliente > 0 Then
                cadastro.Cliente.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
                cadastro.Cliente.CodigoCliente = Recebimento.CodigoCliente

                If Not cadastro.Cliente.CarregaVariavelCliente = True Then
                    cadastro.Cliente.Telefone = New List(Of GwCadastro.cls_cliente_telefone)
                    telefoneCliente.Telefone = ""
                    telefoneCliente.Ddd = ""
                    telefoneCliente.Ativo = False
                    cadastro.Cliente.Telefone.Add(telefoneCliente)
                End If
            Else
                cadastro.Cliente.Telefone = New List(Of GwCadastro.cls_cliente_telefone)
                telefoneCliente.Telefone = ""
                telefoneCliente.Ddd = ""
                telefoneCliente.Ativo = False
                cadastro.Cliente.Telefone.Add(telefoneCliente)
            End If

            ' For tables and cards the order number comes from the table number. If none is found,
            ' the fallback may replace both NumeroPedido and MesaCartao, and it throws when
            ' nothing matches.
            Select Case LancamentoDados.Modulo
                Case ModuloSistema.MESA, ModuloSistema.CARTAO
                    LancamentoDados.NumeroPedido = MesaObterNumeroPedidoPelaMesa(LancamentoDados.MesaCartao)

                    If LancamentoDados.NumeroPedido <= 0 Then
                        MesaAlteraNumeroPedidoEMesaPorFaltaNumeroPedido()
                    End If
            End Select

            cadastro.FormasRecebimento.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            cadastro.FormasRecebimento.IdFormaRecebimento = Recebimento.IdCadastro

            ' With no IdCadastro but both a description and a type, the form is looked up by
            ' DESCRICAO. For example, IdCadastro 0 with a blank Tipo keeps the ID lookup with id
            ' 0.
            If Recebimento.IdCadastro <= 0 And Recebimento.Descricao <> "" And Recebimento.Tipo <> "" Then
                cadastro.FormasRecebimento.Tipo = Recebimento.Tipo
                cadastro.FormasRecebimento.Descricao = Recebimento.Descricao
                tipoConsultaFormaRecebimento = GwCadastro.OpcaoConsultaFormaRecebimentoEnum.DESCRICAO
            End If

            If Not cadastro.FormasRecebimento.CarregaVariaveisFormaRecebimento(tipoConsultaFormaRecebimento) Then
                Throw New Exception("Não foi possível selecionar os dados da forma de pagamento!" & vbNewLine & "Id: " & Recebimento.IdCadastro & vbNewLine & "Loja: " & cadastro.FormasRecebimento.IdLoja)
            End If

            ' Only one PENDURA line is allowed per receipt. PenduraJaLancada is checked before
            ' anything is inserted.
            If cadastro.FormasRecebimento.Tipo = "PENDURA" Then
                If PenduraJaLancada() Then
                    Throw New Exception("Permitido somente uma PENDURA por recebimento!")
                End If
            End If

            ' Runs before the insert, so an exception from this check leaves no row behind. The
            ' form's Tipo text is converted to a TipoPagamentos value.
            ValidacaoPrePagoPendura(cadastro.Cliente.CodigoCliente, Recebimento.Valor, cadastro.FormasRecebimento.ObtemTipoPagamentoRetornoVariavel(cadastro.FormasRecebimento.Tipo))

            ' Inserts a stub row with only its key columns, then selects the newest open row (id
            ' desc, limit 1) with the same store, closing, order and table to get the id that the
            ' update targets.
            utilitarios.RealizaConecaoMysqlDataTable("insert into gw_caixa_detalha (idloja,numero_caixa,numero_fechamento,numero_pedido,mesa) values ('" & licenca.Cliente(0).DadosFiscais.IdLoja & "','" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "','" & Abertura.NumeroFechamento & "','" & LancamentoDados.NumeroPedido & "','" & LancamentoDados.MesaCartao & "')",, "", "evrafen")
            comandMysql = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_caixa_detalha where excluido=0 and fechado=0 and baixa=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_fechamento='" & Abertura.NumeroFechamento & "' and numero_pedido='" & LancamentoDados.NumeroPedido & "' and mesa='" & LancamentoDados.MesaCartao & "' order by id desc limit 0,1",, "", "evrafen")

            If comandMysql.Rows.Count > 0 Then
                Try
                    ' If the grouped order list cannot be built, mesaAgrupamentoPedido stays ""
                    ' and the payment is still recorded.
                    mesaAgrupamentoPedido = MesaObterNumeroPedidoAgrupadoPorVirgula()
                Catch ex As Exception

                End Try

                ' Without TEF, PIX is stored as CREDITO. The change is made on the shared
                ' cadastro.FormasRecebimento object, so its Tipo stays CREDITO after this call.
                If cadastro.FormasRecebimento.Tipo = "PIX" And configuracao.Caixa.TefHabilitado = False Then
                    cadastro.FormasRecebimento.Tipo = "CREDITO"
                End If

                ' Text values go in as parameters, with If(x, "") turning Nothing into an empty
                ' string. Money and dates are formatted inline through the FormataMoedaMysql and
                ' FormataDataMysql helpers. numero_pedido_fast is written only when it is greater
                ' than 0. nome_cliente joins Nome and Sobrenome with a space, so a missing client
                ' yields " ".
                utilitarios.ExecutaConsulta("update gw_caixa_detalha set codigo_operador='" & Abertura.CodigoOperadorAbertura & "',nome_operador=@nome_operador,valor='" & utilitarios.FormataMoedaMysql(Recebimento.Valor) & "',datahora='" & utilitarios.ObterDataHoraPadraoMysql() & "',data_base='" & utilitarios.FormataDataMysql(Abertura.DataBaseMovimento) & "',descricao=@descricao,tipo=@tipo,modulo='" & LancamentoDados.ObtemModuloTexto() & "',codigo_forma='" & cadastro.FormasRecebimento.IdFormaRecebimento & "',plano1=@plano1,plano2=@plano2,plano3=@plano3,plano4=@plano4,periodo='" & Abertura.ObtemPeriodoRetornoTexto() & "',valor_bruto='" & utilitarios.FormataMoedaMysql(Recebimento.Valor) & "',nome_empresa=@nome_empresa,numero_pedido_base='" & LancamentoDados.NumeroPedido & "',codigo_cliente='" & Recebimento.CodigoCliente & "',nome_cliente=@nome_cliente,telefone=@telefone,cpf=@cpf,integracao_fantasia=@integracao_fantasia,integracao_razao=@integracao_razao,integracao_guid=@integracao_guid,integracao_codigo_pagamento=@integracao_codigo_pagamento,pago_online=" & Recebimento.pagoOnline & ",texto_pagamento=@texto_pagamento,tef_NSU=@tef_NSU,id_pagamento_parcial=" & Recebimento.IdPagamentoParcial & ",token_cliente=@token_cliente,repique_total='" & utilitarios.FormataMoedaMysql(Recebimento.Repique) & "',numero_pessoas='" & LancamentoDados.NumeroPessoas & "',codigo_gerente='" & LancamentoDados.CodigoGerente & "',nome_gerente=@nome_gerente,numero_voucher=@numero_voucher,mesa_agrupamento_numero_pedido='" & mesaAgrupamentoPedido & "', tef_parcelado='" & Recebimento.TefQtdParcelas & "', tef_tipo_parcelamento=@tef_tipo_parcelamento " & IIf(Recebimento.NumeroPedidoFast > 0, ", numero_pedido_fast='" & Recebimento.NumeroPedidoFast & "'", "") & "  where id='" & comandMysql.Rows(0).Item("id") & "'", {New MySql.Data.MySqlClient.MySqlParameter("@nome_operador", If(Abertura.NomeCompletoOperadorAbertura, "")), New MySql.Data.MySqlClient.MySqlParameter("@descricao", If(cadastro.FormasRecebimento.Descricao, "")), New MySql.Data.MySqlClient.MySqlParameter("@tipo", If(cadastro.FormasRecebimento.Tipo, "")),
                    New MySql.Data.MySqlClient.MySqlParameter("@plano1", If(cadastro.FormasRecebimento.PlanoReceita1, "")), New MySql.Data.MySqlClient.MySqlParameter("@plano2", If(cadastro.FormasRecebimento.PlanoReceita2, "")), New MySql.Data.MySqlClient.MySqlParameter("@plano3", If(cadastro.FormasRecebimento.PlanoReceita3, "")),
                    New MySql.Data.MySqlClient.MySqlParameter("@plano4", If(cadastro.FormasRecebimento.PlanoReceita4, "")), New MySql.Data.MySqlClient.MySqlParameter("@nome_empresa", If(licenca.Cliente(0).DadosFiscais.Fantasia, "")), New MySql.Data.MySqlClient.MySqlParameter("@nome_cliente", cadastro.Cliente.Nome & " " & cadastro.Cliente.Sobrenome), New MySql.Data.MySqlClient.MySqlParameter("@telefone", If(cadastro.Cliente.Telefone(0).Telefone, "")),
                    New MySql.Data.MySqlClient.MySqlParameter("@cpf", If(cadastro.Cliente.CpfCnpj, "")), New MySql.Data.MySqlClient.MySqlParameter("@integracao_fantasia", If(LancamentoDados.AppFantasia, "")), New MySql.Data.MySqlClient.MySqlParameter("@integracao_razao", If(LancamentoDados.AppRazao, "")),
                    New MySql.Data.MySqlClient.MySqlParameter("@integracao_guid", If(LancamentoDados.AppNumeroPedido, "")), New MySql.Data.MySqlClient.MySqlParameter("@integracao_codigo_pagamento", If(LancamentoDados.IdPedidoIdentificacao, "")), New MySql.Data.MySqlClient.MySqlParameter("@texto_pagamento", If(Recebimento.TextoPagamento, "")),
                    New MySql.Data.MySqlClient.MySqlParameter("@tef_NSU", If(Recebimento.TransacaoId, "")), New MySql.Data.MySqlClient.MySqlParameter("@token_cliente", If(LancamentoDados.tokenCliente, "")), New MySql.Data.MySqlClient.MySqlParameter("@nome_gerente", If(LancamentoDados.NomeGerente, "")),
                    New MySql.Data.MySqlClient.MySqlParameter("@numero_voucher", If(LancamentoDados.NumeroVoucher, "")), New MySql.Data.MySqlClient.MySqlParameter("@tef_tipo_parcelamento", If(Recebimento.TefTipoParcelamento, ""))}, "", "evrafen")
            Else
                ' Reached when the stub row just inserted cannot be found again by its keys.
                Throw New Exception("Não foi possível selecionar os dados do pagamento!")
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Receives the customer, value and payment type from GravaRecebimentoCaixa. Any exception
    ''' raised inside its Try propagates through Throw with its original type and stack, which
    ''' aborts that payment.
    ''' </summary>
    Public Sub ValidacaoPrePagoPendura(ByVal codigoClienteBaixa As Long, ByVal valor As Decimal, ByVal tipoPagamento As GwCadastro.TipoPagamentos)
        Try
            Dim tbCliente As DataTable
            Dim contemPrePagoAberto, contemPenduraAberta, naoPermitirLimiteNegativo, _
                naoPermitirLimitePenduraNegativo, validaLimitePenduraValorAtual As Boolean
            Dim limitePenduraPermitir As Decimal
            Dim permitirValorLimitePenduraNegativo As Boolean

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the configuration on every call and copies the serial-port settings of the fiscal
    ''' printer into fiscal.Ecf.Configuracao. Stop bits, flow control, model and parity are
    ''' converted from their configured names by the Obtem...PeloNome helpers. Data bits, port and
    ''' speed are copied directly.
    ''' </summary>
    Public Sub ConfiguraECF()
        Try
            Inicializar()

            If configuracao.ObterConfiguracao = False Then
                Throw New Exception("Não foi possível obter as configurações!")
            End If

            fiscal.Ecf.Configuracao.BitDados = configuracao.Caixa.EcfBitPorDados
            fiscal.Ecf.Configuracao.BitParada = fiscal.Ecf.Configuracao.ObtemBitParadaPeloNome(configuracao.Caixa.EcfBitDeParada)
            fiscal.Ecf.Configuracao.ControlFluxo = fiscal.Ecf.Configuracao.ObtemControleFluxoPeloNome(configuracao.Caixa.EcfControleFluxo)
            fiscal.Ecf.Configuracao.Modelo = fiscal.Ecf.Configuracao.ObtemModeloPeloNome(configuracao.Caixa.EcfModelo)
            fiscal.Ecf.Configuracao.Paridade = fiscal.Ecf.Configuracao.ObtemParidadePeloNome(configuracao.Caixa.EcfParidade)
            fiscal.Ecf.Configuracao.Porta = configuracao.Caixa.EcfPorta
            fiscal.Ecf.Configuracao.Velocidade = configuracao.Caixa.EcfVelocidade


        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the calculator modally and passes Me so the dialog can call back into this class. When
    ''' the dialog closes, its confirmation flag and value are copied into the shared fields.
    ''' </summary>
    Public Sub AbreCalculadora()
        Try
            Inicializar()
            Dim _calculadora As New frm_calculadora

            _calculadora.codigoOperador = Abertura.CodigoOperadorAbertura
            _calculadora.nomeOperador = Abertura.NomeOperadorAbertura
            _calculadora.vendasFuncoes = Me
            _calculadora.ShowDialog()


            Me._calculadoraConfirmaValor = _calculadora.ConfirmacaoResultado
            Me._calculadoraValorCalculado = _calculadora.valorConfirmacao

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Writes into the same two fields as AbreCalculadora, so whichever dialog closed last decides
    ''' what callers read. Unlike the calculator, it does not receive Me.
    ''' </summary>
    Public Sub AbreContadorMoedaNotas()
        Try
            Inicializar()

            Dim _contadorNotas As New frm_contador_notas

            _contadorNotas.codigoOperador = Abertura.CodigoOperadorAbertura
            _contadorNotas.nomeOperador = Abertura.NomeOperadorAbertura
            _contadorNotas.ShowDialog()

            Me._calculadoraConfirmaValor = _contadorNotas.confirmaCarregaValores
            Me._calculadoraValorCalculado = _contadorNotas.valorCarregamento

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reuses one discount form held in mdlFormularios and creates it only on first use. Each
    ''' opening resets the discount to "0,00" and sets both subtotal and total to
    ''' LancamentoDados.Total.
    ''' </summary>
    Public Sub AbreDesconto(ByVal idProduto As String, modulo As ModuloSistema, ByVal numeroIdentificacao As String)
        Try
            Inicializar()

            If IsNothing(mdlFormularios.form_desconto) Then
                mdlFormularios.form_desconto = New frm_desconto_acrescimo
            End If

            ' Runs before the labels are filled, and the labels read LancamentoDados.Total.
            CarregaValoresDesconto(idProduto, modulo, numeroIdentificacao)

            mdlFormularios.form_desconto.lblSubTotal.Text = utilitarios.FormataMoedaBrasil(LancamentoDados.Total)
            mdlFormularios.form_desconto.lblDesconto.Text = "0,00"
            mdlFormularios.form_desconto.lblTotal.Text = utilitarios.FormataMoedaBrasil(LancamentoDados.Total)
            mdlFormularios.form_desconto.codigoGerente = LancamentoDados.CodigoGerente
            mdlFormularios.form_desconto.nomeGerente = LancamentoDados.NomeGerente
            mdlFormularios.form_desconto.idProduto = idProduto
            mdlFormularios.form_desconto.moduloVendas = modulo
            mdlFormularios.form_desconto.numeroIdentificacao = numeroIdentificacao
            mdlFormularios.form_desconto.vendasFuncoes = Me

            ' The client code and order number are set only for DELIVERY. Because the form
            ' instance is reused, other modules see whatever values an earlier delivery opening
            ' left on it.
            If modulo = ModuloSistema.DELIVERY Then
                mdlFormularios.form_desconto.codigoCliente = LancamentoDados.CodigoCliente
                mdlFormularios.form_desconto.numeroPedido = LancamentoDados.NumeroPedido
            End If

            mdlFormularios.form_desconto.ShowDialog()

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Sub


End Class
