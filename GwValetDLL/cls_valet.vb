' Keeps parking tickets tied to sale orders in gw_estacionamento: it prices a ticket through the
' parking operator's system, posts it on an order, marks it paid, undoes the payment, deletes it
' and refreshes the store's agreements. Callers fill the shared valet property before calling, and
' the methods read store, till, operator and order from there. Failures go through Falha, which
' puts the error text in valet.Json, writes a log row and returns False. The remote calls stop
' early, or record a failure, when the parking URL is empty.
Imports MySql.Data.MySqlClient
Imports GwValetDLL.Models

''' <summary>
''' Parking tickets charged with a sale. Tickets, payments and deletions are kept in
''' gw_estacionamento and logged in gw_estacionamento_log. Fees, agreements and the vehicle
''' request come from the parking operator's system at [URLS] ESTACIONAMENTO of Gwconfig.ini:
''' without it those calls fail and say so in valet.Json.
''' </summary>
Public Class cls_valet

    ''' <summary>
    ''' Failure text used when GwEnum.Urls.UrlEstacionamento is empty: it becomes the json of the
    ''' unpriced ticket in CalcularPagamento and the valet.Json of SolicitarVeiculo and
    ''' AtualizarConvenios.
    ''' </summary>
    Private Const SemSistemaEstacionamento As String = "O sistema do estacionamento não está configurado neste computador."

    ''' <summary>
    ''' Helper through which the SQL, the HTTP calls and the general error log here are run.
    ''' </summary>
    Private ReadOnly utilitarios As New CytaRio.Funcoes

    ''' <summary>
    ''' State shared between caller and class: it is set before each call and read for store, till,
    ''' operator and order. It is written back by Falha (Json), DeletarRegistroPagamento (operator)
    ''' and VerificarExcluirTicketLancando (IdLoja).
    ''' </summary>
    Public Property valet As New GwValetModel

    Private Function Consulta(sql As String, ParamArray parametros() As MySqlParameter) As DataTable
        Return utilitarios.ExecutaConsulta(sql, parametros)
    End Function

    ''' <summary>Calls rota of the parking operator's system; its JSON answer fills resposta and its status is returned.</summary>
    Private Function Sistema(rota As String, resposta As Object, parametros As Object) As Integer
        ' Appends rota to the configured base URL, for example base & "/tickets/calculo", and
        ' converts the "StatusCode" entry of ChamarApi's result to an Integer; SolicitarVeiculo
        ' compares it with 200.
        Return CInt(utilitarios.ChamarApi(GwEnum.Urls.UrlEstacionamento & rota, resposta, parametros)("StatusCode"))
    End Function

    ''' <summary>
    ''' Writes one audit row. valet.Json is stored with it, so after Falha the row carries the error
    ''' text in both mensagem_erro and json.
    ''' </summary>
    Private Sub GravaLog(operacao As String, ticketPlaca As String, numeroPedido As Long, mensagemErro As String)
        Try
            Consulta("INSERT INTO gw_estacionamento_log (idloja, caixa, numero_pedido, codigo_operador, nome_operador, operacao, ticket_placa, mensagem_erro, json, datahora) " &
                     "VALUES (@idloja, @caixa, @pedido, @codigo, @nome, @operacao, @ticket, @erro, @json, NOW())",
                     New MySqlParameter("@idloja", valet.IdLoja), New MySqlParameter("@caixa", valet.Caixa),
                     New MySqlParameter("@pedido", numeroPedido), New MySqlParameter("@codigo", valet.CodigoOperador),
                     New MySqlParameter("@nome", If(valet.NomeOperador, "")), New MySqlParameter("@operacao", operacao),
                     New MySqlParameter("@ticket", If(ticketPlaca, "")), New MySqlParameter("@erro", If(mensagemErro, "")),
                     New MySqlParameter("@json", If(valet.Json, "")))
        Catch ex As Exception
            ' A failed log write is only reported to the general error log and never thrown, so a
            ' broken log table cannot make a payment or deletion fail.
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Json must be set before GravaLog, because GravaLog copies valet.Json into the log row. It
    ''' returns False so callers can write Return Falha(...).
    ''' </summary>
    Private Function Falha(operacao As String, ticketPlaca As String, numeroPedido As Long, mensagem As String) As Boolean
        valet.Json = mensagem
        GravaLog(operacao, ticketPlaca, numeroPedido, mensagem)
        Return False
    End Function

    ''' <summary>
    ''' The tickets not deleted that match every filter given (a filter of 0, Nothing or "" is left
    ''' out): the order, the ticket id, the order the ticket was posted on, the table or card and the
    ''' ticket or plate.
    ''' </summary>
    Public Function CarregarTicket(numeroPedido As Long, idTicket As Long, numeroPedidoLancamento As Object, mesaCartao As Long, ticketPlaca As String) As DataTable
        ' Deleted tickets (excluido=1) are never returned; each filter below adds one AND clause.
        Dim sql As String = "SELECT * FROM gw_estacionamento WHERE excluido=0"
        Dim parametros As New List(Of MySqlParameter)
        Dim pedido As Long = numeroPedido
        ' numeroPedidoLancamento is only a fallback: with numeroPedido 0 and "125" passed here,
        ' the filter becomes numero_pedido=125. A non-numeric value is ignored.
        If pedido <= 0 AndAlso numeroPedidoLancamento IsNot Nothing AndAlso IsNumeric(numeroPedidoLancamento) Then pedido = CLng(numeroPedidoLancamento)
        If pedido > 0 Then sql &= " AND numero_pedido=@pedido" : parametros.Add(New MySqlParameter("@pedido", pedido))
        If idTicket > 0 Then sql &= " AND id=@id" : parametros.Add(New MySqlParameter("@id", idTicket))
        If mesaCartao > 0 Then sql &= " AND mesa_cartao=@mesa" : parametros.Add(New MySqlParameter("@mesa", mesaCartao))
        If Not String.IsNullOrEmpty(ticketPlaca) Then sql &= " AND ticket_placa=@ticket" : parametros.Add(New MySqlParameter("@ticket", ticketPlaca))
        ' With no filter at all the query is forced empty, so CarregarTicket(0, 0, Nothing, 0, "")
        ' returns no rows instead of every open ticket.
        If parametros.Count = 0 Then sql &= " AND 1=0"
        Return Consulta(sql & " ORDER BY id", parametros.ToArray())
    End Function

    ''' <summary>
    ''' Marks the tickets of dt as paid with valet.FormaPagamento by the operator and till of valet.
    ''' </summary>
    Public Function RegistraPagamento(dt As DataTable) As Boolean
        ' Nothing to mark counts as success.
        If dt Is Nothing OrElse dt.Rows.Count = 0 Then Return True
        For Each linha As DataRow In dt.Rows
            Dim ticket As String = linha("ticket_placa").ToString()
            Try
                ' IFNULL keeps an exit time that was already recorded. The row also takes the
                ' current till and operator, replacing those of whoever posted it.
                Consulta("UPDATE gw_estacionamento SET finalizado=1, forma_pagamento=@forma, datahora_saida=IFNULL(datahora_saida, NOW()), caixa=@caixa, " &
                         "codigo_operador=@codigo, nome_operador=@nome, operacao='PAGAMENTO' WHERE id=@id",
                         New MySqlParameter("@forma", If(valet.FormaPagamento, "")), New MySqlParameter("@caixa", valet.Caixa),
                         New MySqlParameter("@codigo", valet.CodigoOperador), New MySqlParameter("@nome", If(valet.NomeOperador, "")),
                         New MySqlParameter("@id", linha("id")))
                ' The log uses valet.NumeroPedido, not the row's own order number.
                GravaLog("PAGAMENTO", ticket, valet.NumeroPedido, "")
            Catch ex As Exception
                ' The loop stops at the first failing row; rows updated before it stay paid.
                Return Falha("PAGAMENTO", ticket, valet.NumeroPedido, ex.Message)
            End Try
        Next
        Return True
    End Function

    ''' <summary>
    ''' Undoes the payment of a ticket of an order (the coupon was cancelled).
    ''' </summary>
    Public Function DeletarRegistroPagamento(ticketPlaca As Object, nomeOperador As Object, codigoOperador As Object, numeroPedido As Object) As Boolean
        ' The arguments come as Object so a DataRow cell can be passed directly. Nothing and
        ' DBNull become "", and a non-numeric order or operator code becomes 0.
        Dim ticket As String = If(ticketPlaca Is Nothing OrElse IsDBNull(ticketPlaca), "", ticketPlaca.ToString())
        Dim pedido As Long = If(IsNumeric(numeroPedido), CLng(numeroPedido), 0)
        valet.NomeOperador = If(nomeOperador Is Nothing OrElse IsDBNull(nomeOperador), "", nomeOperador.ToString())
        valet.CodigoOperador = If(IsNumeric(codigoOperador), CLng(codigoOperador), 0)
        ' An empty ticket returns True with nothing updated or logged, but the operator fields
        ' above have already been written into valet.
        If ticket = "" Then Return True
        Try
            ' Only a non-deleted row with this exact ticket and order is reset to unpaid, and its
            ' payment method and exit time are cleared. If no row matches, nothing changes and the
            ' call still counts as success.
            Consulta("UPDATE gw_estacionamento SET finalizado=0, forma_pagamento='', datahora_saida=NULL, operacao='CANCELAMENTO PAGAMENTO', " &
                     "codigo_operador=@codigo, nome_operador=@nome WHERE excluido=0 AND ticket_placa=@ticket AND numero_pedido=@pedido",
                     New MySqlParameter("@codigo", valet.CodigoOperador), New MySqlParameter("@nome", valet.NomeOperador),
                     New MySqlParameter("@ticket", ticket), New MySqlParameter("@pedido", pedido))
            GravaLog("CANCELAMENTO PAGAMENTO", ticket, pedido, "")
            Return True
        Catch ex As Exception
            Return Falha("CANCELAMENTO PAGAMENTO", ticket, pedido, ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The parking agreements (column nome) of the store valet.IdLoja not deleted.
    ''' </summary>
    Public Function CarregarConvenio() As DataTable
        ' Reads what AtualizarConvenios last stored for the store, sorted by name, without any
        ' remote call.
        Return Consulta("SELECT id, id_convenio, nome, tipo, porcentagem, tolerancia FROM gw_estacionamento_convenios WHERE excluido=0 AND idloja=@idloja ORDER BY nome",
                        New MySqlParameter("@idloja", valet.IdLoja))
    End Function

    ''' <summary>
    ''' Asks the parking operator's system for the fee of valet.TicketPlaca. Each returned ticket
    ''' has calculado=1, or calculado=0 and the reason in json.
    ''' </summary>
    Public Function CalcularPagamento() As List(Of GwOffice.Models.gw_estacionamento)
        ' The ticket starts out unpriced and carries the no-system message. If the URL is empty or
        ' the call throws, that state is what gets logged and returned.
        Dim ticket As New GwOffice.Models.gw_estacionamento With {
            .ticket_placa = valet.TicketPlaca, .numero_pedido = valet.NumeroPedido, .mesa_cartao = valet.MesaCartao,
            .nome_convenio = valet.NomeConvenio, .calculado = 0, .json = SemSistemaEstacionamento}
        Try
            ' Sistema overwrites the ticket's fields from the JSON answer, so the outcome is read
            ' from ticket.calculado afterwards, not from the returned status.
            If GwEnum.Urls.UrlEstacionamento <> "" Then
                Sistema("/tickets/calculo", ticket, New With {.ticket_placa = valet.TicketPlaca, .nome_convenio = valet.NomeConvenio,
                        .numero_pedido = valet.NumeroPedido, .mesa_cartao = valet.MesaCartao, .cpf_cnpj = valet.CpfCnpj, .email = valet.EmailCliente})
            End If
        Catch ex As Exception
            ' An exception keeps the ticket unpriced and puts the exception text in json for the
            ' failure log.
            ticket.calculado = 0 : ticket.json = ex.Message
        End Try
        ' Falha's False is discarded: a failure shows only in calculado, json and valet.Json, and
        ' the list is returned either way.
        If ticket.calculado = 0 Then Falha("CALCULO", valet.TicketPlaca, valet.NumeroPedido, ticket.json) Else GravaLog("CALCULO", ticket.ticket_placa, valet.NumeroPedido, "")
        Return New List(Of GwOffice.Models.gw_estacionamento) From {ticket}
    End Function

    ''' <summary>
    ''' Saves a calculated ticket posted on an order.
    ''' </summary>
    Public Function GravarTickets(ticket As GwOffice.Models.gw_estacionamento) As Boolean
        ' A Nothing ticket returns False without a log row and leaves valet.Json unchanged.
        If ticket Is Nothing Then Return False
        Try
            ' Store, till, operator and client come from valet, while order, table, ticket,
            ' amounts and calculado come from ticket. Modulo is written as text: 0 gives CARTAO, 1
            ' MESA, 2 BALCAO and 3 DELIVERY, and Forma_Pagamento is written by its enum name. A
            ' datahora_entrada of Date.MinValue is stored as NULL, and finalizado and excluido
            ' start at 0.
            Consulta("INSERT INTO gw_estacionamento (idloja, caixa, codigo_operador, nome_operador, operacao, numero_pedido, mesa_cartao, modulo, codigo_cliente, " &
                     "nome_cliente_completo, cpf_cnpj, email, ticket_placa, solicitar_veiculo, nome_convenio, datahora_entrada, datahora, permanencia_minutos, valor_subtotal, desconto, valor_total, calculado, finalizado, excluido) " &
                     "VALUES (@idloja, @caixa, @codigo, @nome, 'LANCAMENTO', @pedido, @mesa, @modulo, @cliente, @nomeCliente, @cpf, @email, @ticket, @solicitar, @convenio, " &
                     "@entrada, NOW(), @permanencia, @subtotal, @desconto, @valor, @calculado, 0, 0)",
                     New MySqlParameter("@idloja", valet.IdLoja), New MySqlParameter("@caixa", valet.Caixa),
                     New MySqlParameter("@codigo", valet.CodigoOperador), New MySqlParameter("@nome", If(valet.NomeOperador, "")),
                     New MySqlParameter("@pedido", ticket.numero_pedido), New MySqlParameter("@mesa", ticket.mesa_cartao),
                     New MySqlParameter("@modulo", If(valet.Modulo <= GwValetModel.ModuloSistema.GwDelivery, {"CARTAO", "MESA", "BALCAO", "DELIVERY"}(valet.Modulo), valet.Modulo.ToString())), New MySqlParameter("@cliente", valet.CodigoCliente),
                     New MySqlParameter("@nomeCliente", If(valet.NomeCompletoCliente, "")), New MySqlParameter("@cpf", If(valet.CpfCnpj, "")),
                     New MySqlParameter("@email", If(valet.EmailCliente, "")), New MySqlParameter("@ticket", If(ticket.ticket_placa, "")),
                     New MySqlParameter("@solicitar", ticket.solicitar_veiculo), New MySqlParameter("@convenio", If(ticket.nome_convenio, "")),
                     New MySqlParameter("@entrada", If(ticket.datahora_entrada = Date.MinValue, CObj(DBNull.Value), ticket.datahora_entrada)),
                     New MySqlParameter("@permanencia", ticket.permanencia_minutos), New MySqlParameter("@subtotal", ticket.valor_subtotal),
                     New MySqlParameter("@desconto", ticket.desconto), New MySqlParameter("@valor", ticket.valor_total), New MySqlParameter("@calculado", ticket.calculado))
            ' Logged with the ticket's own order, which may differ from valet.NumeroPedido.
            GravaLog("LANCAMENTO", ticket.ticket_placa, ticket.numero_pedido, "")
            Return True
        Catch ex As Exception
            Return Falha("LANCAMENTO", ticket.ticket_placa, ticket.numero_pedido, ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Deletes a ticket posted on another order, or not yet paid on this one, before it is posted
    ''' again on the order.
    ''' </summary>
    Public Function VerificarExcluirTicketLancando(ticketPlaca As String, numeroPedido As Long, idLoja As Long, excluirNaoFinalizado As Boolean) As Boolean
        ' Stores the store id in valet for later calls; the UPDATE below filters by ticket, state
        ' and order only.
        valet.IdLoja = idLoja
        Try
            ' Paid tickets (finalizado=1) are never deleted here.
            Dim sql As String = "UPDATE gw_estacionamento SET excluido=1, datahora_excluido=NOW(), operacao='EXCLUSAO' WHERE excluido=0 AND ticket_placa=@ticket AND finalizado=0"
            ' With excluirNaoFinalizado False, only other orders lose the ticket. If ticket ABC is
            ' unpaid on orders 10 and 12 and is being posted on 12, only the row of 10 is deleted;
            ' with True, both rows go.
            If Not excluirNaoFinalizado Then sql &= " AND numero_pedido<>@pedido"
            Consulta(sql, New MySqlParameter("@ticket", If(ticketPlaca, "")), New MySqlParameter("@pedido", numeroPedido))
            Return True
        Catch ex As Exception
            Return Falha("EXCLUSAO", ticketPlaca, numeroPedido, ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Deletes valet.TicketPlaca from valet.NumeroPedido (or only the ticket idTicket) on behalf of
    ''' valet's manager. Paid tickets stay unless excluirPago is set.
    ''' </summary>
    Public Function DeletarTicket(excluirPago As Boolean, idTicket As Long) As Boolean
        Try
            ' The manager code from valet is written on every row this deletes.
            Dim sql As String = "UPDATE gw_estacionamento SET excluido=1, datahora_excluido=NOW(), operacao='EXCLUSAO', codigo_gerente=@gerente WHERE excluido=0"
            Dim parametros As New List(Of MySqlParameter) From {New MySqlParameter("@gerente", valet.CodigoGerente)}
            ' A ticket id replaces the ticket and order filter, though the log still records
            ' valet.TicketPlaca and valet.NumeroPedido.
            If idTicket > 0 Then
                sql &= " AND id=@id" : parametros.Add(New MySqlParameter("@id", idTicket))
            Else
                sql &= " AND ticket_placa=@ticket AND numero_pedido=@pedido"
                parametros.Add(New MySqlParameter("@ticket", If(valet.TicketPlaca, "")))
                parametros.Add(New MySqlParameter("@pedido", valet.NumeroPedido))
            End If
            ' Without excluirPago, paid rows are skipped silently and the call still returns True.
            If Not excluirPago Then sql &= " AND finalizado=0"
            Consulta(sql, parametros.ToArray())
            GravaLog("EXCLUSAO", valet.TicketPlaca, valet.NumeroPedido, "")
            Return True
        Catch ex As Exception
            Return Falha("EXCLUSAO", valet.TicketPlaca, valet.NumeroPedido, ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Asks the parking operator's system to bring the vehicle of the ticket.
    ''' </summary>
    Public Function SolicitarVeiculo(ticketPlaca As String) As Boolean
        ' No remote call is made without a URL; the failure is logged and False is returned.
        If GwEnum.Urls.UrlEstacionamento = "" Then Return Falha("SOLICITAR VEICULO", ticketPlaca, valet.NumeroPedido, SemSistemaEstacionamento)
        Try
            Dim resposta As New GwOffice.Models.gw_estacionamento
            ' Only status 200 counts as success. resposta is filled from the answer, so its json
            ' can explain a refusal.
            If Sistema("/tickets/solicitacao", resposta, New With {.ticket_placa = ticketPlaca, .numero_pedido = valet.NumeroPedido, .caixa = valet.Caixa,
                       .codigo_operador = valet.CodigoOperador, .nome_operador = valet.NomeOperador}) <> 200 Then
                Return Falha("SOLICITAR VEICULO", ticketPlaca, valet.NumeroPedido, resposta.json)
            End If
            GravaLog("SOLICITAR VEICULO", ticketPlaca, valet.NumeroPedido, "")
            Return True
        Catch ex As Exception
            Return Falha("SOLICITAR VEICULO", ticketPlaca, valet.NumeroPedido, ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Downloads the agreements from the parking operator's system into gw_estacionamento_convenios, in place of the
    ''' store valet.IdLoja's.
    ''' </summary>
    Public Function AtualizarConvenios() As Boolean
        If GwEnum.Urls.UrlEstacionamento = "" Then Return Falha("CONVENIOS", "", 0, SemSistemaEstacionamento)
        Try
            ' The "convenios" entry of the GET answer is enumerated, and each item is read by key
            ' as id_convenio, nome, tipo, porcentagem and tolerancia.
            Dim convenios = utilitarios.ChamarApi(GwEnum.Urls.UrlEstacionamento & "/convenios", Nothing, Nothing, "GET")("convenios")
            ' The store's current agreements are marked deleted first, so after the loop only the
            ' downloaded set is active; the older rows stay in the table with excluido=1.
            Consulta("UPDATE gw_estacionamento_convenios SET excluido=1, datahora_excluido=NOW() WHERE excluido=0 AND idloja=@idloja", New MySqlParameter("@idloja", valet.IdLoja))
            ' A missing key, or a porcentagem that CDec cannot convert, throws into Falha. Rows
            ' marked deleted or inserted before that point are not undone here.
            For Each c In convenios
                Consulta("INSERT INTO gw_estacionamento_convenios (idloja, codigo_operador, nome_operador, id_convenio, nome, tipo, porcentagem, tolerancia, datahora, excluido) " &
                         "VALUES (@idloja, @codigo, @nome, @id, @convenio, @tipo, @porcentagem, @tolerancia, NOW(), 0)",
                         New MySqlParameter("@idloja", valet.IdLoja), New MySqlParameter("@codigo", valet.CodigoOperador),
                         New MySqlParameter("@nome", If(valet.NomeOperador, "")), New MySqlParameter("@id", CStr(c("id_convenio"))),
                         New MySqlParameter("@convenio", CStr(c("nome"))), New MySqlParameter("@tipo", CStr(c("tipo"))),
                         New MySqlParameter("@porcentagem", CDec(c("porcentagem"))), New MySqlParameter("@tolerancia", CStr(c("tolerancia"))))
            Next
            GravaLog("CONVENIOS", "", 0, "")
            Return True
        Catch ex As Exception
            Return Falha("CONVENIOS", "", 0, ex.Message)
        End Try
    End Function

End Class
