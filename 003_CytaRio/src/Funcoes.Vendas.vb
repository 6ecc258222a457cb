Imports System.Net.Sockets
Imports MySql.Data.MySqlClient

' Funcoes: the sale helpers that the fiscal and sale parts call: the filter of a table/card's items
' (with the cards grouped with it), the record of an issued fiscal document, the footer of a fiscal
' receipt and the turnstile's release.
Partial Public Class Funcoes

#Region "Mesa / cartão"

    ''' <summary>
    ''' The WHERE clause (without the word WHERE) of the rows of a table or card and of the cards grouped
    ''' with it in gw_cartaoagrupado, one OR'd group per card:
    ''' - gw_vendas items (AguardandoSerPaga, TODAS, PECORRER_VENDAS_ABERTA and the others): excluido=0 (or 1
    '''   with somenteItemExcluido), baixa=0 (baixa=1 when somenteBaixaPendente is False; no baixa filter for
    '''   NenhumaSituacao), fechada=1 with verificarMesaFechada, the store and the card, then
    '''   camposConsultaAdicional; VENDAS_SEM_OS_ESPECIAIS leaves out the assembly, mandatory and extra items;
    ''' - gw_caixa_detalha / gw_fiscal rows (FechamentoCaixa, TOTAL_POR_MESA_CARTAO_PEDIDO, PRODUTOS_PAGOS,
    '''   CAIXA_DETALHA_*, FISCAL_MESA_NUMERO_PEDIDO, CODIGO_CLIENTE_ATRIBUIDO, SIMPLIFICADO): as above, also
    '''   tied to each card's current order number; CODIGO_CLIENTE_ATRIBUIDO and CAIXA_DETALHA_MESA_NUMERO_PEDIDO (their
    '''   callers ask gw_fiscal, which has no baixa) without baixa;
    ''' - SOMENTE_AGRUPADOS_POR_VIRGULA: the card numbers, "12,13"; SOMENTO_NUMERO_PEDIDOS_POR_VIRGULA: the
    '''   open order numbers of those cards, "501,502".
    ''' </summary>
    Public Function MesaMontaSqlMesaCartao(opcao As OpcaoConsultaVendasEnum, idLoja As Object, mesaCartao As Object,
                                           Optional somenteItemExcluido As Boolean = False, Optional somenteBaixaPendente As Boolean = True,
                                           Optional verificarMesaFechada As Boolean = False, Optional camposConsultaAdicional As String = "") As String
        Dim loja As Long = CLng(ConverteNumero(idLoja))
        Dim cartao As Long = CLng(ConverteNumero(mesaCartao))
        If cartao <= 0 Then Throw New Exception("Mesa\Cartão inválido!")

        Dim cartoes As List(Of Long) = MesaCartoesAgrupados(cartao)
        Select Case opcao
            Case OpcaoConsultaVendasEnum.SOMENTE_AGRUPADOS_POR_VIRGULA
                Return String.Join(",", cartoes)
            Case OpcaoConsultaVendasEnum.SOMENTO_NUMERO_PEDIDOS_POR_VIRGULA
                Return String.Join(",", cartoes.Select(Function(c) MesaNumeroPedidoAberto(loja, c)).Where(Function(p) p > 0).Distinct())
        End Select

        Dim excluido As String = If(somenteItemExcluido, "excluido=1", "excluido=0")
        Dim baixa As String = If(somenteBaixaPendente, " and baixa=0", " and baixa=1")
        If opcao = OpcaoConsultaVendasEnum.NenhumaSituacao OrElse opcao = OpcaoConsultaVendasEnum.CODIGO_CLIENTE_ATRIBUIDO OrElse
           opcao = OpcaoConsultaVendasEnum.CAIXA_DETALHA_MESA_NUMERO_PEDIDO Then baixa = ""
        Dim fechada As String = If(verificarMesaFechada, " and fechada=1", "")
        Dim adicional As String = If(camposConsultaAdicional, "")
        If opcao = OpcaoConsultaVendasEnum.VENDAS_SEM_OS_ESPECIAIS Then adicional &= " and montagem_id=0 and obrigatorio_id=0 and adicionais_id=0"

        Dim porPedido As Boolean
        Select Case opcao
            Case OpcaoConsultaVendasEnum.FechamentoCaixa, OpcaoConsultaVendasEnum.TOTAL_POR_MESA_CARTAO_PEDIDO, OpcaoConsultaVendasEnum.PRODUTOS_PAGOS,
                 OpcaoConsultaVendasEnum.CAIXA_DETALHA_BAIXA, OpcaoConsultaVendasEnum.CAIXA_DETALHA_MESA_NUMERO_PEDIDO,
                 OpcaoConsultaVendasEnum.FISCAL_MESA_NUMERO_PEDIDO, OpcaoConsultaVendasEnum.CODIGO_CLIENTE_ATRIBUIDO, OpcaoConsultaVendasEnum.SIMPLIFICADO
                porPedido = True
        End Select

        Dim grupos As New List(Of String)
        For Each c As Long In cartoes
            Dim grupo As String = excluido & baixa & fechada & " and idloja='" & loja & "' and mesa='" & c & "'" & adicional
            If porPedido Then
                Dim pedido As Long = MesaNumeroPedidoAberto(loja, c)
                If pedido > 0 Then grupo &= " and numero_pedido='" & pedido & "'"
            End If
            grupos.Add(grupo)
        Next
        Return grupos(0) & String.Concat(grupos.Skip(1).Select(Function(g) " or (" & g & ")"))
    End Function

    ''' <summary>The card and the cards grouped with it (same numero in gw_cartaoagrupado), the card first.</summary>
    Private Function MesaCartoesAgrupados(cartao As Long) As List(Of Long)
        Dim lista As New List(Of Long) From {cartao}
        Dim dt As DataTable = ExecutaConsulta("SELECT b.cartao FROM gw_cartaoagrupado a INNER JOIN gw_cartaoagrupado b ON b.numero=a.numero " &
                                              "WHERE a.cartao=@cartao ORDER BY b.id", {New MySqlParameter("@cartao", cartao)})
        For Each r As DataRow In dt.Rows
            Dim c As Long = CLng(ConverteNumero(r(0)))
            If c > 0 AndAlso Not lista.Contains(c) Then lista.Add(c)
        Next
        Return lista
    End Function

    ''' <summary>The order number of the card's newest open item in gw_vendas; 0 when it has none.</summary>
    Private Function MesaNumeroPedidoAberto(loja As Long, cartao As Long) As Long
        Dim dt As DataTable = ExecutaConsulta("SELECT numero_pedido FROM gw_vendas WHERE excluido=0 AND baixa=0 AND idloja=@loja AND mesa=@mesa ORDER BY id DESC LIMIT 1",
                                              {New MySqlParameter("@loja", loja), New MySqlParameter("@mesa", cartao)})
        Return If(dt.Rows.Count > 0, CLng(ConverteNumero(dt.Rows(0)(0))), 0L)
    End Function

#End Region

#Region "Dados fiscais"

    ''' <summary>
    ''' Records an issued (or pending, rejected, voided ...) fiscal document in gw_fiscal: one new row with
    ''' the store, the issuer, the operator, the document's series, number, key, protocol and value, the
    ''' sale's module and table. Columns that the table lacks are left out. Errors reach the caller.
    ''' </summary>
    Public Function FiscalGravaDadosFiscal(idLoja As Object, fantasia As String, razaoSocial As String, numeroCaixa As Object, numeroPedido As Object,
                                           numeroCupomBaixa As Object, codigoOperador As Object, nomeOperador As String, dataHoraEmissor As Object,
                                           dataBase As Object, emissor As EmissorFiscalEnum, numeroSerie As Object, numeroCupom As Object,
                                           numeroSerieEquipamento As Object, valor As Object, status As StatusOperacaoEnum, chave As String,
                                           caminhoServidor As String, protocolo As Object, digitoValidacao As Object, ambiente As Object,
                                           motivo As String, modulo As ModuloVendaEnum, mesaCartao As Object, idLojaEmitente As Object,
                                           razaoEmitente As String, fantasiaEmitente As String) As Boolean
        Dim registro As New Dictionary(Of String, Object) From {
            {"idloja", CLng(ConverteNumero(idLoja))},
            {"fantasia", If(fantasia, "")},
            {"razao", If(razaoSocial, "")},
            {"numero_caixa_gerador", CLng(ConverteNumero(numeroCaixa))},
            {"numero_caixa_gerenciador", CLng(ConverteNumero(numeroCaixa))},
            {"numero_pedido", CLng(ConverteNumero(numeroPedido))},
            {"numero_cupom_sistema", CLng(ConverteNumero(numeroCupomBaixa))},
            {"codigo_operador", CLng(ConverteNumero(codigoOperador))},
            {"nome_operador", If(nomeOperador, "")},
            {"datahora_operacao", DataHoraServidor},
            {"datahora_emissor", ComoData(dataHoraEmissor)},
            {"data_emissor", ComoData(dataHoraEmissor).Date},
            {"data_base", ComoData(dataBase).Date},
            {"emissor", emissor.ToString().ToUpperInvariant()},
            {"numero_serie", TextoOuVazio(numeroSerie)},
            {"numero_cupom", TextoOuVazio(numeroCupom)},
            {"numero_equipamento", TextoOuVazio(numeroSerieEquipamento)},
            {"valor", Math.Round(ConverteNumero(valor), 2)},
            {"status", TextoStatusFiscal(status)},
            {"chave_nfe_nfce", If(chave, "").Replace("NFe", "")},
            {"caminho_servidor", If(caminhoServidor, "").Replace("\", "/")},
            {"numero_protocolo", TextoOuVazio(protocolo)},
            {"dig_val", TextoOuVazio(digitoValidacao)},
            {"ambiente", TextoOuVazio(ambiente)},
            {"motivo", If(motivo, "")},
            {"modulo", modulo.ToString().ToUpperInvariant()},
            {"mesa", CLng(ConverteNumero(mesaCartao))},
            {"idloja_emitente", If(ConverteNumero(idLojaEmitente) > 0, CLng(ConverteNumero(idLojaEmitente)), CLng(ConverteNumero(idLoja)))},
            {"razao_emitente", If(razaoEmitente, "")},
            {"fantasia_emitente", If(fantasiaEmitente, "")}}
        Dim colunas As List(Of String) = ObterColunas("gw_fiscal", "", BancoPadrao)
        Dim campos = registro.Where(Function(c) colunas.Exists(Function(n) String.Equals(n, c.Key, StringComparison.OrdinalIgnoreCase))).ToList()
        If campos.Count = 0 Then Throw New Exception("Tabela gw_fiscal não encontrada!")
        ExecutaConsulta("INSERT INTO gw_fiscal (" & String.Join(",", campos.Select(Function(c) "`" & c.Key & "`")) & ") VALUES (" &
                        String.Join(",", campos.Select(Function(c, i) "@p" & i)) & ")",
                        campos.Select(Function(c, i) New MySqlParameter("@p" & i, ValorParametro(c.Value))).ToList())
        Return True
    End Function

    ''' <summary>
    ''' Updates the status of the gw_fiscal rows of an access key: with an operator (codigoOperador above 0)
    ''' the operator is recorded, otherwise nomeOperador is the occurrence's text (ocorrencia, cut to 400);
    ''' the server path only when one is given.
    ''' </summary>
    Public Function FiscalGravaDadosFiscal(idLoja As Object, chave As String, codigoOperador As Object, nomeOperador As String,
                                           status As StatusOperacaoEnum, caminhoServidor As String) As Boolean
        Dim colunas As List(Of String) = ObterColunas("gw_fiscal", "", BancoPadrao)
        Dim tem As Func(Of String, Boolean) = Function(n) colunas.Exists(Function(c) String.Equals(c, n, StringComparison.OrdinalIgnoreCase))
        Dim sets As New List(Of String) From {"status=@status"}
        Dim parametros As New List(Of MySqlParameter) From {
            New MySqlParameter("@status", TextoStatusFiscal(status)),
            New MySqlParameter("@loja", CLng(ConverteNumero(idLoja))),
            New MySqlParameter("@chave", If(chave, "").Replace("NFe", ""))}
        Dim codigo As Long = CLng(ConverteNumero(codigoOperador))
        If codigo > 0 Then
            sets.Add("codigo_operador=@codigo") : parametros.Add(New MySqlParameter("@codigo", codigo))
            sets.Add("nome_operador=@nome") : parametros.Add(New MySqlParameter("@nome", If(nomeOperador, "")))
        ElseIf tem("ocorrencia") Then
            Dim texto As String = If(nomeOperador, "")
            sets.Add("ocorrencia=@ocorrencia") : parametros.Add(New MySqlParameter("@ocorrencia", If(texto.Length > 400, texto.Substring(0, 400), texto)))
        End If
        If Not String.IsNullOrEmpty(caminhoServidor) Then
            sets.Add("caminho_servidor=@caminho") : parametros.Add(New MySqlParameter("@caminho", caminhoServidor.Replace("\", "/")))
        End If
        ExecutaConsulta("UPDATE gw_fiscal SET " & String.Join(",", sets) & " WHERE idloja=@loja AND chave_nfe_nfce=@chave", parametros)
        Return True
    End Function

    ''' <summary>The text that gw_fiscal.status holds for a status (the readers look for EMITIDO, CANCELADO, OFF_LINE, CONEXAO, REJEICAO).</summary>
    Private Shared Function TextoStatusFiscal(status As StatusOperacaoEnum) As String
        Select Case status
            Case StatusOperacaoEnum.EMITIDO, StatusOperacaoEnum.Aprovado, StatusOperacaoEnum.Autorizado
                Return "EMITIDO"
            Case StatusOperacaoEnum.Rejeitada
                Return "REJEICAO"
            Case StatusOperacaoEnum.ErroProcessamento
                Return "ERRO"
            Case StatusOperacaoEnum.PendenteSefaz
                Return "PENDENTE"
            Case Else
                Return status.ToString().ToUpperInvariant()
        End Select
    End Function

    Private Shared Function TextoOuVazio(valor As Object) As String
        Return If(valor Is Nothing OrElse IsDBNull(valor), "", valor.ToString())
    End Function

    ''' <summary>
    ''' The additional-information text of a fiscal receipt: the table/card and order of the sale (from its
    ''' gw_vendas rows), the client of a delivery, the tax estimate text (law 12.741), the store's three
    ''' messages and textoAdicional, one per line; empty pieces are left out.
    ''' </summary>
    Public Function FormataTextoRodapeCupomFiscal(modulo As ModuloVendaEnum, emissor As EmissorFiscalEnum, dados As DataTable, textoImposto As String,
                                                  Optional mensagem1 As Object = "", Optional mensagem2 As Object = "", Optional mensagem3 As Object = "",
                                                  Optional textoAdicional As String = "") As String
        Dim linhas As New List(Of String)
        If dados IsNot Nothing AndAlso dados.Rows.Count > 0 Then
            Dim linha As DataRow = dados.Rows(0)
            Dim campo As Func(Of String, String) = Function(n) If(dados.Columns.Contains(n), TextoOuVazio(linha(n)).Trim(), "")
            Select Case modulo
                Case ModuloVendaEnum.MESA
                    If campo("mesa") <> "" Then linhas.Add("MESA: " & campo("mesa"))
                Case ModuloVendaEnum.CARTAO, ModuloVendaEnum.CARTÃO, ModuloVendaEnum.CARTAO_MESA, ModuloVendaEnum.COMANDA
                    If campo("mesa") <> "" Then linhas.Add("CARTAO: " & campo("mesa"))
                Case ModuloVendaEnum.DELIVERY
                    If campo("nome_completo_cliente") <> "" Then linhas.Add("CLIENTE: " & campo("nome_completo_cliente"))
            End Select
            If campo("numero_pedido") <> "" Then linhas.Add("PEDIDO: " & campo("numero_pedido"))
        End If
        For Each texto In {TextoOuVazio(textoImposto), TextoOuVazio(mensagem1), TextoOuVazio(mensagem2), TextoOuVazio(mensagem3), TextoOuVazio(textoAdicional)}
            If texto.Trim() <> "" Then linhas.Add(texto.Trim())
        Next
        Return String.Join(vbNewLine, linhas)
    End Function

#End Region

#Region "Catraca"

    ''' <summary>The port of the turnstile's server when CatracaServidor names none.</summary>
    Public Const PortaCatracaPadrao As Integer = 3000

    ''' <summary>
    ''' Tells the turnstile's server (servidor = "host" or "host:porta") to release or block a card: one
    ''' text line "MODELO;CARTAO;LIBERADO|BLOQUEADO" over TCP, answered by one line that starts with "OK".
    ''' A communication failure or any other answer raises an exception with the reason.
    ''' </summary>
    Public Sub CatracaGravacao(numeroMesaCartao As Object, modelo As Object, servidor As String, status As GwEnum.Enuns.CatracaStatus)
        If String.IsNullOrWhiteSpace(servidor) Then Throw New Exception("Servidor da catraca não informado!")
        Dim cartao As Long = CLng(ConverteNumero(numeroMesaCartao))
        If cartao <= 0 Then Throw New Exception("Numero do cartão inválido!")
        Dim host As String = servidor.Trim()
        Dim porta As Integer = PortaCatracaPadrao
        If host.Contains(":") Then
            Integer.TryParse(host.Substring(host.LastIndexOf(":"c) + 1), porta)
            host = host.Substring(0, host.LastIndexOf(":"c))
        End If
        Dim situacao As String = If(status = GwEnum.Enuns.CatracaStatus.BLOQUEADO, "BLOQUEADO", "LIBERADO")
        Using cliente As New TcpClient()
            If Not cliente.ConnectAsync(host, porta).Wait(5000) Then Throw New Exception("Catraca não respondeu em " & host & ":" & porta)
            cliente.ReceiveTimeout = 5000
            Using fluxo As NetworkStream = cliente.GetStream(),
                  escritor As New IO.StreamWriter(fluxo, Text.Encoding.ASCII),
                  leitor As New IO.StreamReader(fluxo, Text.Encoding.ASCII)
                escritor.NewLine = vbCrLf
                escritor.WriteLine(TextoOuVazio(modelo).ToUpperInvariant() & ";" & cartao & ";" & situacao)
                escritor.Flush()
                Dim resposta As String = If(leitor.ReadLine(), "")
                If Not resposta.StartsWith("OK", StringComparison.OrdinalIgnoreCase) Then Throw New Exception("Catraca respondeu: " & resposta)
            End Using
        End Using
    End Sub

#End Region

End Class
