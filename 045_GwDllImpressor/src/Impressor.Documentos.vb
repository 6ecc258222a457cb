' Turns one print request into printer text and sends it to the printer configured for the
' request's sector, place and copy. RealizaOperacao loads the license, picks a builder by the
' requested operation, configures the printer and prints the text. Most builders read gw_vendas,
' gw_fiscal or gw_impressao by the store and the request's control number. Width comes from the
' configured printer's columns. Shared helpers format aligned lines, money, headers and item
' lines. PreConta, ResumoSalao and ImprimeEtiqueta leave their text in ConteudoImpressao.
' Production orders and generic documents also write back: they mark items as printed or delete
' the lines once printed.
Imports MireVel
Imports GwEnum.Enuns
Imports GwEnum.Model

''' <summary>
''' The documents: each request's text is built from the sale tables (gw_vendas, gw_fiscal, gw_impressao)
''' in the printer tags that the closing report uses, at the column count of the printer that takes it.
''' </summary>
Partial Public Class Impressor

    ''' <summary>Builds and prints the document that DadosPesquisa asks for.</summary>
    Public Function RealizaOperacao() As Boolean
        ' Every failure is rethrown as a new exception carrying only the message, so callers get
        ' the text of the first error that was raised.
        Try
            If IsNothing(DadosPesquisa) Then Throw New Exception("Nenhuma solicitação de impressão informada!")
            ' The license must be loaded before any builder runs, because the headers, the store
            ' fallback and the till number all read it.
            CarregaLicenca()

            ' Most branches call ConfigurarImpressora before building the text, so the text is
            ' built and sent for the printer chosen by the request. Production orders configure a
            ' printer per place inside ImprimePedidoProducao instead.
            Select Case DadosPesquisa.OperacaoSolicitada
                Case OperacaoSolicitadaImpressaoEnum.PaginaTeste, OperacaoSolicitadaImpressaoEnum.TesteImpressora,
                     OperacaoSolicitadaImpressaoEnum.Teste, OperacaoSolicitadaImpressaoEnum.Test
                    ConfigurarImpressora(DadosPesquisa.MasterCopiaOuContingencia)
                    Return ImprimeDocumento(DocumentoPaginaTeste())

                Case OperacaoSolicitadaImpressaoEnum.IMPRIME_PEDIDO, OperacaoSolicitadaImpressaoEnum.VENDA_ENTRADA_MESA_CARTAO,
                     OperacaoSolicitadaImpressaoEnum.VendaProduto
                    Return ImprimePedidoProducao()

                Case OperacaoSolicitadaImpressaoEnum.IMPRESSAO_PRE_CONTA, OperacaoSolicitadaImpressaoEnum.CONTA_ACUMULADA
                    ' PreConta leaves its text in ConteudoImpressao and returns False when the
                    ' table/card has no open item, which becomes the error here.
                    If Not PreConta(DadosPesquisa.ContaSemServico, False) Then Throw New Exception("Nenhum item em aberto para a conta " & DadosPesquisa.NumeroControle & "!")
                    ConfigurarImpressora(DadosPesquisa.MasterCopiaOuContingencia)
                    Return ImprimeDocumento(ConteudoImpressao)

                Case OperacaoSolicitadaImpressaoEnum.Fechamento, OperacaoSolicitadaImpressaoEnum.reimpressao_fechamento_caixa,
                     OperacaoSolicitadaImpressaoEnum.IMPRESSAO_FECHAMENTO_PERIODO
                    ConfigurarImpressora(DadosPesquisa.MasterCopiaOuContingencia)
                    ' The store is the request's own store when it is a positive number, otherwise
                    ' the licensed store.
                    Fechamento.IdLoja = CInt(IdLojaPesquisa())
                    ' The closing number is set only for a positive numeric control number;
                    ' otherwise Fechamento keeps whatever number it already holds.
                    If IsNumeric(DadosPesquisa.NumeroControle) AndAlso CLng(DadosPesquisa.NumeroControle) > 0 Then Fechamento.NumeroFechamento = CInt(DadosPesquisa.NumeroControle)
                    Return ImprimeDocumento(Fechamento.GerarDocumentoFechamento(dadosImpressora.QtdColunas, dadosImpressora.QtdColunasFonteAlta))

                Case OperacaoSolicitadaImpressaoEnum.GERA_NFCe, OperacaoSolicitadaImpressaoEnum.CupomFiscalNFCE,
                     OperacaoSolicitadaImpressaoEnum.IMPRESSAO_CUPOM_CUPOM_NFCE, OperacaoSolicitadaImpressaoEnum.ReimprimirCupomFiscalNFCe,
                     OperacaoSolicitadaImpressaoEnum.REIMPRIMIR_NFCE, OperacaoSolicitadaImpressaoEnum.ReimprimirCupomFiscalSAT,
                     OperacaoSolicitadaImpressaoEnum.REIMPRIMIR_CUPOM_FISCAL_SAT
                    ConfigurarImpressora(DadosPesquisa.MasterCopiaOuContingencia)
                    Return ImprimeDocumento(DocumentoFiscal())

                Case OperacaoSolicitadaImpressaoEnum.ExpedicaoDelivery, OperacaoSolicitadaImpressaoEnum.ExpedicaoDeliveryFast,
                     OperacaoSolicitadaImpressaoEnum.EXPEDICAO_VENDA, OperacaoSolicitadaImpressaoEnum.IMPRESSAO_EXPEDICAO,
                     OperacaoSolicitadaImpressaoEnum.IMPRESSAO_CUPOM_EXPEDICAO
                    ConfigurarImpressora(DadosPesquisa.MasterCopiaOuContingencia)
                    Return ImprimeDocumento(DocumentoPedido("EXPEDICAO", True))

                Case OperacaoSolicitadaImpressaoEnum.I_COMPLETA, OperacaoSolicitadaImpressaoEnum.CupomNaoFiscalVinculado,
                     OperacaoSolicitadaImpressaoEnum.IMPRESSAO_CUPOM_PRINCIPAL, OperacaoSolicitadaImpressaoEnum.IMPRESSAO_CUPOM_FINALIZACAO,
                     OperacaoSolicitadaImpressaoEnum.TIQUETE_IMPRESSAO_GERAL
                    ' A full print of a table/card order coming from the kitchen sector takes the
                    ' production route, so its unprinted items go to their production printers
                    ' instead of a receipt.
                    If DadosPesquisa.OperacaoSolicitada = OperacaoSolicitadaImpressaoEnum.I_COMPLETA AndAlso PedidoDaMesa() Then Return ImprimePedidoProducao()
                    ConfigurarImpressora(DadosPesquisa.MasterCopiaOuContingencia)
                    Return ImprimeDocumento(DocumentoPedido("CUPOM NAO FISCAL", False))

                Case OperacaoSolicitadaImpressaoEnum.CancelamentoCupomNaoFiscal, OperacaoSolicitadaImpressaoEnum.CANCELA_CUPOM,
                     OperacaoSolicitadaImpressaoEnum.CANCELAMENTO_PRODUCAO
                    ConfigurarImpressora(DadosPesquisa.MasterCopiaOuContingencia)
                    Return ImprimeDocumento(DocumentoCancelamento())

                Case OperacaoSolicitadaImpressaoEnum.AbreGaveta, OperacaoSolicitadaImpressaoEnum.ABERTURA_GAVETA
                    ' The drawer always opens through the till sector's master printer, whatever
                    ' sector or copy the request named.
                    DadosPesquisa.SetorOperacaoImpressao = SetorOperacaoImpressaoEnum.CAIXA
                    ConfigurarImpressora(MasterCopiaContingenciaEnum.Master)
                    AbreGaveta()
                    Return True

                Case Else
                    ' NORMAL, IMPRESSAO_SOLICITADA, TRANSFERENCIA_POSICAO: text written line by line in gw_impressao.
                    ConfigurarImpressora(DadosPesquisa.MasterCopiaOuContingencia)
                    ' The request's control number is used as the print number of the lines stored
                    ' in gw_impressao.
                    Return ImprimeDocumentoGeral()
            End Select
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

#Region "AUXILIARES"

    Private Function IdLojaPesquisa() As String
        ' The request's store wins only when it parses as a number above zero; an empty,
        ' non-numeric or zero IdLoja falls back to the licensed store.
        If Not IsNothing(DadosPesquisa) AndAlso IsNumeric(DadosPesquisa.IdLoja) AndAlso CLng(DadosPesquisa.IdLoja) > 0 Then Return DadosPesquisa.IdLoja
        Return IdLojaLicenca
    End Function

    ''' <summary>
    ''' The kitchen order that a table or card sends when it is finished (Vendas.MesaFinalizaPedido): its control number is
    ''' the table/card, whose items not yet printed go to their production printers.
    ''' </summary>
    Private Function PedidoDaMesa() As Boolean
        ' Both conditions must hold: the kitchen sector and a table or card sale module. Any other
        ' module or sector means the control number is an order number, not a table.
        Return DadosPesquisa.SetorOperacaoImpressao = SetorOperacaoImpressaoEnum.COZINHA AndAlso
            (DadosPesquisa.ModuloVenda = CytaRio.ModuloVendaEnum.MESA OrElse DadosPesquisa.ModuloVenda = CytaRio.ModuloVendaEnum.CARTAO)
    End Function

    Private Function NumeroControlePesquisa() As Long
        ' A missing request or a non-numeric control number gives 0, which matches no real order,
        ' so the builders then fail with their "not found" message.
        If IsNothing(DadosPesquisa) OrElse Not IsNumeric(DadosPesquisa.NumeroControle) Then Return 0
        Return CLng(DadosPesquisa.NumeroControle)
    End Function

    ''' <summary>
    ''' Width falls back in order: the configured printer's columns, then QtdColunasBase, then 48
    ''' when neither is above zero.
    ''' </summary>
    Private Function Colunas() As Integer
        If Not IsNothing(dadosImpressora) AndAlso dadosImpressora.QtdColunas > 0 Then Return dadosImpressora.QtdColunas
        If QtdColunasBase > 0 Then Return QtdColunasBase
        Return 48
    End Function

    ''' <summary>Left text and right text on one line of the given width (the left one cut to fit).</summary>
    Private Shared Function Linha(esquerda As String, direita As String, largura As Integer) As String
        ' The left text gets the width minus the right text and one separating space. For example,
        ' at width 48 with a 5-character value, left text is cut to 42 characters. "Subtotal" then
        ' gets 48-8-5=35 spaces, and the line is exactly 48 characters.
        Dim espacoEsquerda As Integer = Math.Max(1, largura - Len(direita) - 1)
        Dim textoEsquerda As String = Mid(esquerda, 1, espacoEsquerda)
        ' Math.Max keeps at least one space, so an over-long right text still stays separated from
        ' the left one; the line then runs past the width instead of cutting the value.
        Return textoEsquerda & Space(Math.Max(1, largura - Len(textoEsquerda) - Len(direita))) & direita & vbNewLine
    End Function

    Private Function Moeda(valor As Object) As String
        ' DBNull and Nothing both print as zero, so sums over empty columns never fail here.
        If IsDBNull(valor) OrElse IsNothing(valor) Then valor = 0
        Return utilitarios.FormataMoedaBrasil(valor, True, 2)
    End Function

    Private Function Cabecalho(titulo As String) As String
        ' The header is the title, centred and in <e>, then the licensed trade name, the current
        ' date and time and a double rule; every document except the fiscal coupon starts with it.
        Dim texto As String = "<ce><e>" & titulo & "</e></ce>" & vbNewLine
        texto &= "<ce>" & licenca.Cliente(0).DadosFiscais.Fantasia & "</ce>" & vbNewLine
        texto &= Date.Now.ToString("dd/MM/yyyy HH:mm:ss") & vbNewLine
        texto &= "</linha_dupla>" & vbNewLine
        Return texto
    End Function

    ''' <summary>Items of the order (numero_pedido) of the store; excluded ones only when asked.</summary>
    Private Function ItensPedido(numeroPedido As Long, excluidos As Boolean) As DataTable
        ' The excluded flag is passed as 1 or 0, so one call returns either the live items or the
        ' cancelled items, never both.
        Return Consulta("select * from gw_vendas where idloja=@p0 and numero_pedido=@p1 and excluido=@p2 order by id", IdLojaPesquisa(), numeroPedido, If(excluidos, 1, 0))
    End Function

    Private Function LinhasItens(itens As DataTable, largura As Integer, comValor As Boolean) As String
        Dim texto As String = ""
        For Each item As DataRow In itens.Rows
            ' A non-empty quantidade_texto is printed as is. Otherwise the numeric quantity is
            ' formatted with up to three decimals, so 1.000 prints as 1 and 0.250 as 0.25 in the
            ' current culture's separator; a null quantity prints 0.
            Dim quantidade As String = If(item("quantidade_texto").ToString <> "", item("quantidade_texto").ToString, CDec(If(IsDBNull(item("quantidade")), 0, item("quantidade"))).ToString("0.###"))
            If comValor Then
                ' Priced lines put quantity and description on the left, cut to fit, and the
                ' item's total on the right.
                texto &= Linha(quantidade & " " & item("descricao_produto").ToString, Moeda(item("total")), largura)
            Else
                ' Production lines carry no price and are printed in <e>, cut to half the width.
                ' CInt rounds the half, so 48 columns allow 24 characters and 45 columns allow 22.
                texto &= "<e>" & Mid(quantidade & " " & item("descricao_produto").ToString, 1, Math.Max(1, CInt(largura / 2))) & "</e>" & vbNewLine
            End If
            ' A note is printed only when it has non-blank text, on its own indented line below
            ' the item.
            If item("observacao_pedido").ToString.Trim <> "" Then texto &= "  Obs: " & item("observacao_pedido").ToString & vbNewLine
        Next
        Return texto
    End Function

#End Region

#Region "DOCUMENTOS"

    Private Function DocumentoPaginaTeste() As String
        Dim largura As Integer = Colunas()
        Dim texto As String = Cabecalho("PAGINA DE TESTE")
        texto &= "Local: " & dadosImpressora.NomeLocalImpressao & vbNewLine
        texto &= "Setor: " & DadosPesquisa.SetorSolicitacao.ToString & " / " & DadosPesquisa.SetorOperacaoImpressao.ToString & vbNewLine
        texto &= "Impressora: " & dadosImpressora.ModeloImpressora.ToString & " " & dadosImpressora.Porta & vbNewLine
        texto &= "Colunas: " & largura & vbNewLine
        ' A full row of zeros at the configured width shows on paper whether the column count
        ' matches the printer.
        texto &= New String("0"c, largura) & vbNewLine
        texto &= "</linha_simples>" & vbNewLine
        Return texto
    End Function

    ''' <summary>
    ''' The production order: the order's items not yet printed, one ticket per production place
    ''' (local_impressao), each on the printer of its place; the printed items are marked impressao=1.
    ''' </summary>
    Private Function ImprimePedidoProducao() As Boolean
        Dim numeroPedido As Long = NumeroControlePesquisa()
        ' A table/card order takes every unsettled item of that table/card (mesa, baixa=0); any
        ' other order takes the items of the order number. Either way, only live items not yet
        ' printed are read.
        Dim itens As DataTable = Consulta("select * from gw_vendas where idloja=@p0 and " & If(PedidoDaMesa(), "mesa=@p1 and baixa=0", "numero_pedido=@p1") & " and excluido=0 and impressao=0 order by id", IdLojaPesquisa(), numeroPedido)
        ' The request's own place is kept, so it can be restored after the loop overwrites
        ' LocalImpressao for each place.
        Dim localPedido As String = If(DadosPesquisa.LocalImpressao, "").Trim
        Dim locais As New List(Of String)
        For Each item As DataRow In itens.Rows
            Dim local As String = item("local_impressao").ToString.Trim
            ' Items with no production place are never printed here; if every item lacks one, the
            ' method fails below.
            If local = "" Then Continue For
            ' When the request names a place, only items of that place are printed, compared
            ' without case.
            If localPedido <> "" AndAlso Not String.Equals(local, localPedido, StringComparison.OrdinalIgnoreCase) Then Continue For
            If Not locais.Contains(local) Then locais.Add(local)
        Next
        If locais.Count = 0 Then Throw New Exception("Nenhum item do pedido " & numeroPedido & " pendente de impressão na produção!")

        Dim erros As String = ""
        For Each local As String In locais
            ' Clone copies only the columns, so each place's table starts empty and gets the
            ' matching rows through ImportRow.
            Dim itensLocal As DataTable = itens.Clone
            For Each item As DataRow In itens.Rows
                If String.Equals(item("local_impressao").ToString.Trim, local, StringComparison.OrdinalIgnoreCase) Then itensLocal.ImportRow(item)
            Next
            ' Each place is printed in its own Try, so a failing printer does not stop the other
            ' places; the errors are collected and raised together after the loop.
            Try
                DadosPesquisa.LocalImpressao = local
                DadosPesquisa.SetorOperacaoImpressao = SetorOperacaoImpressaoEnum.PRODUCAO
                ' Place and sector are set on the shared request before ConfigurarImpressora, so
                ' each ticket goes to the printer of its own place.
                ConfigurarImpressora(DadosPesquisa.MasterCopiaOuContingencia)
                ' The place came from one of these rows, so the place table has at least one row;
                ' its first row supplies the module, table and attendant for the header.
                Dim primeiro As DataRow = itensLocal.Rows(0)
                Dim texto As String = Cabecalho("PEDIDO " & numeroPedido)
                texto &= "<e>" & local & "</e>" & vbNewLine
                texto &= "Modulo: " & primeiro("modulo").ToString
                ' The table/card is shown only when it is neither empty nor "0".
                If primeiro("mesa").ToString <> "" AndAlso primeiro("mesa").ToString <> "0" Then texto &= "  Mesa/Cartao: <e>" & primeiro("mesa").ToString & "</e>"
                texto &= vbNewLine
                If primeiro("nome_atendente").ToString <> "" Then texto &= "Atendente: " & primeiro("nome_atendente").ToString & vbNewLine
                texto &= "</linha_simples>" & vbNewLine
                texto &= LinhasItens(itensLocal, Colunas(), False)
                texto &= "</linha_dupla>" & vbNewLine
                ' The items are marked only after ImprimeDocumento returns without throwing; if it
                ' throws, they stay unprinted and are picked up by the next request.
                ImprimeDocumento(texto)
                For Each item As DataRow In itensLocal.Rows
                    ' Each printed item is flagged, its print count is raised by one and the place
                    ' and time are logged.
                    Consulta("update gw_vendas set impressao=1,impressao_qtd=impressao_qtd+1,impressao_log=@p1 where id=@p0", item("id"), "IMPRESSO " & local & " " & utilitarios.ObterDataHoraPadraoMysql())
                Next
            Catch ex As Exception
                erros &= local & ": " & ex.Message & " "
            End Try
        Next
        ' The request's original place is restored before any error is raised, so the caller sees
        ' the place it sent.
        DadosPesquisa.LocalImpressao = localPedido
        ' Places that printed before a failure stay marked; the message lists each failed place
        ' with its error.
        If erros <> "" Then Throw New Exception(erros.Trim)
        Return True
    End Function

    ''' <summary>
    ''' The pre-bill of the table/card in DadosPesquisa.NumeroControle: its open items, subtotal, service
    ''' (left out when contaSemServico) and total, in ConteudoImpressao. False when it has no open item.
    ''' somenteResumo titles it as the running summary of the sale.
    ''' </summary>
    Public Function PreConta(ByVal contaSemServico As Boolean, ByVal somenteResumo As Boolean) As Boolean
        Try
            CarregaLicenca()
            If IsNothing(DadosPesquisa) Then Throw New Exception("Nenhuma mesa informada!")
            ' The table/card is matched by the control number as text, with an empty string when
            ' it is missing. Only unsettled, non-excluded items count as open.
            Dim itens As DataTable = Consulta("select * from gw_vendas where idloja=@p0 and mesa=@p1 and baixa=0 and excluido=0 order by id", IdLojaPesquisa(), If(DadosPesquisa.NumeroControle, ""))
            If itens.Rows.Count = 0 Then
                ' The old content is cleared, so a caller reading ConteudoImpressao after False
                ' does not print a previous bill.
                ConteudoImpressao = ""
                Return False
            End If
            Dim largura As Integer = Colunas()
            Dim subtotal As Decimal = 0
            Dim servico As Decimal = 0
            For Each item As DataRow In itens.Rows
                ' Null totals and services add zero. For example, items of 30.00 and 20.00 with
                ' services 3.00 and 2.00 give subtotal 50.00, service 5.00 and total 55.00.
                subtotal += CDec(If(IsDBNull(item("total")), 0, item("total")))
                servico += CDec(If(IsDBNull(item("servico")), 0, item("servico")))
            Next
            ' Without service, the service line prints zero and the total equals the subtotal,
            ' 50.00 in the example above.
            If contaSemServico Then servico = 0

            Dim texto As String = Cabecalho(If(somenteResumo, "RESUMO DA CONTA", "PRE-CONTA"))
            texto &= "Mesa/Cartao: <e>" & DadosPesquisa.NumeroControle & "</e>" & vbNewLine
            texto &= "</linha_simples>" & vbNewLine
            texto &= LinhasItens(itens, largura, True)
            texto &= "</linha_simples>" & vbNewLine
            texto &= Linha("Subtotal", Moeda(subtotal), largura)
            texto &= Linha("Servico", Moeda(servico), largura)
            ' The total is printed in <e>, and the spacing reserves two columns per character of
            ' the value. At 48 columns, an 8-character value gets 48-5-16=27 spaces.
            texto &= "Total" & Space(Math.Max(1, largura - 5 - Len(Moeda(subtotal + servico)) * 2)) & "<e>" & Moeda(subtotal + servico) & "</e>" & vbNewLine
            texto &= "</linha_dupla>" & vbNewLine
            texto &= "<ce>NAO E DOCUMENTO FISCAL</ce>" & vbNewLine
            ' The bill is not printed here; callers print ConteudoImpressao after a True result.
            ConteudoImpressao = texto
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>The floor summary: every table/card with open items, its total and total with service.</summary>
    Public Function ResumoSalao(ByVal qtdColunas As Integer) As Boolean
        Try
            CarregaLicenca()
            ' A zero or negative column count falls back to 48; this summary uses the given width,
            ' not the configured printer's.
            If qtdColunas <= 0 Then qtdColunas = 48
            ' Only unsettled, live items with a real table/card count, so empty and "0" tables are
            ' left out; each table gets one row with its sums.
            Dim mesas As DataTable = Consulta("select mesa,sum(total) as total,sum(total_com_servico) as total_com_servico,min(datahora_pedido) as abertura from gw_vendas where idloja=@p0 and baixa=0 and excluido=0 and mesa<>'' and mesa<>'0' group by mesa order by mesa", IdLojaPesquisa())
            Dim texto As String = Cabecalho("RESUMO DO SALAO")
            Dim total As Decimal = 0
            texto &= Linha("Mesa/Cartao", "Total c/ Serv.", qtdColunas)
            texto &= "</linha_simples>" & vbNewLine
            For Each mesa As DataRow In mesas.Rows
                ' Each line shows the table/card and its plain total in parentheses, with the
                ' total with service on the right.
                texto &= Linha(mesa("mesa").ToString & "  (" & Moeda(mesa("total")) & ")", Moeda(mesa("total_com_servico")), qtdColunas)
                ' The grand total adds the totals with service; a null sum counts as zero.
                total += CDec(If(IsDBNull(mesa("total_com_servico")), 0, mesa("total_com_servico")))
            Next
            If mesas.Rows.Count = 0 Then texto &= "Nenhuma mesa ocupada" & vbNewLine
            texto &= "</linha_simples>" & vbNewLine
            ' The closing line gives the number of occupied tables and the grand total, and prints
            ' zero tables when none are open.
            texto &= Linha("Mesas ocupadas: " & mesas.Rows.Count, Moeda(total), qtdColunas)
            texto &= "</linha_dupla>" & vbNewLine
            ConteudoImpressao = texto
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>The order's receipt (or dispatch ticket, with the customer and address), items and totals.</summary>
    Private Function DocumentoPedido(titulo As String, comEndereco As Boolean) As String
        Dim numeroPedido As Long = NumeroControlePesquisa()
        Dim itens As DataTable = ItensPedido(numeroPedido, False)
        ' Only live items are read, so an order whose items are all excluded is reported as not
        ' found.
        If itens.Rows.Count = 0 Then Throw New Exception("Pedido " & numeroPedido & " não encontrado!")
        Dim largura As Integer = Colunas()
        Dim primeiro As DataRow = itens.Rows(0)
        Dim texto As String = Cabecalho(titulo)
        texto &= "Pedido: <e>" & numeroPedido & "</e>  " & primeiro("modulo").ToString & vbNewLine
        If comEndereco Then
            ' Customer and address come from the first item row only.
            texto &= "Cliente: " & primeiro("nome_completo_cliente").ToString & vbNewLine
            texto &= "Fone: " & primeiro("ddd").ToString & " " & primeiro("telefone").ToString & vbNewLine
            texto &= primeiro("endereco").ToString & ", " & primeiro("endereco_numero").ToString & " " & primeiro("complemento_endereco").ToString & vbNewLine
            texto &= primeiro("bairro").ToString & " - " & primeiro("cidade").ToString & "/" & primeiro("uf").ToString & vbNewLine
            If primeiro("obs_endereco").ToString <> "" Then texto &= "Ref: " & primeiro("obs_endereco").ToString & vbNewLine
        End If
        texto &= "</linha_simples>" & vbNewLine
        texto &= LinhasItens(itens, largura, True)
        Dim total As Decimal = 0
        Dim totalComServico As Decimal = 0
        For Each item As DataRow In itens.Rows
            total += CDec(If(IsDBNull(item("total")), 0, item("total")))
            totalComServico += CDec(If(IsDBNull(item("total_com_servico")), 0, item("total_com_servico")))
        Next
        ' The service is the difference between the two sums. It is forced to zero without
        ' service, or when the with-service sum is below the plain total, as happens when
        ' total_com_servico is null on the rows. For example, total 40.00 with total_com_servico
        ' 44.00 gives service 4.00 and total 44.00.
        If DadosPesquisa.ContaSemServico OrElse totalComServico < total Then totalComServico = total
        texto &= "</linha_simples>" & vbNewLine
        texto &= Linha("Subtotal", Moeda(total), largura)
        texto &= Linha("Servico/Taxa", Moeda(totalComServico - total), largura)
        ' Same spacing as the pre-bill total: two columns are reserved per character of the value
        ' printed in <e>.
        texto &= "Total" & Space(Math.Max(1, largura - 5 - Len(Moeda(totalComServico)) * 2)) & "<e>" & Moeda(totalComServico) & "</e>" & vbNewLine
        texto &= "</linha_dupla>" & vbNewLine
        Return texto
    End Function

    ''' <summary>The cancellation ticket: the order's excluded items with the reason.</summary>
    Private Function DocumentoCancelamento() As String
        Dim numeroPedido As Long = NumeroControlePesquisa()
        ' Only excluded items are read, so the ticket lists what was cancelled in the order.
        Dim itens As DataTable = ItensPedido(numeroPedido, True)
        If itens.Rows.Count = 0 Then Throw New Exception("Nenhum item cancelado no pedido " & numeroPedido & "!")
        Dim texto As String = Cabecalho("CANCELAMENTO")
        texto &= "Pedido: <e>" & numeroPedido & "</e>" & vbNewLine
        texto &= "</linha_simples>" & vbNewLine
        texto &= LinhasItens(itens, Colunas(), True)
        ' The reason is taken from the first cancelled item only.
        If itens.Rows(0)("motivo_exclusao").ToString <> "" Then texto &= "Motivo: " & itens.Rows(0)("motivo_exclusao").ToString & vbNewLine
        texto &= "</linha_dupla>" & vbNewLine
        Return texto
    End Function

    ''' <summary>The consumer's copy of the fiscal coupon (NFC-e or SAT) issued for the order, from gw_fiscal.</summary>
    Private Function DocumentoFiscal() As String
        Dim numeroPedido As Long = NumeroControlePesquisa()
        ' Only the newest live fiscal record of the order is used, so a reprint shows the latest
        ' coupon issued for it.
        Dim fiscal As DataTable = Consulta("select * from gw_fiscal where idloja=@p0 and numero_pedido=@p1 and excluido=0 order by id desc limit 1", IdLojaPesquisa(), numeroPedido)
        If fiscal.Rows.Count = 0 Then Throw New Exception("Nenhum documento fiscal emitido para o pedido " & numeroPedido & "!")
        Dim documento As DataRow = fiscal.Rows(0)
        Dim largura As Integer = Colunas()
        Dim itens As DataTable = ItensPedido(numeroPedido, False)
        ' The fiscal copy does not use Cabecalho: it starts with the licensed trade name, company
        ' name and tax number.
        Dim texto As String = "<ce><e>" & licenca.Cliente(0).DadosFiscais.Fantasia & "</e></ce>" & vbNewLine
        texto &= "<ce>" & licenca.Cliente(0).DadosFiscais.RazaoSocial & "</ce>" & vbNewLine
        texto &= "<ce>CNPJ " & licenca.Cliente(0).DadosFiscais.Cnpj & "</ce>" & vbNewLine
        texto &= "</linha_simples>" & vbNewLine
        ' An issuer containing SAT in any case selects the SAT extract heading with the coupon
        ' number; any other issuer gets the NFC-e heading.
        If documento("emissor").ToString.ToUpper.Contains("SAT") Then
            texto &= "<ce>Extrato CF-e SAT " & documento("numero_cupom").ToString & "</ce>" & vbNewLine
        Else
            texto &= "<ce>DANFE NFC-e - Documento Auxiliar da Nota Fiscal de Consumidor Eletronica</ce>" & vbNewLine
        End If
        texto &= "</linha_simples>" & vbNewLine
        texto &= LinhasItens(itens, largura, True)
        texto &= "</linha_simples>" & vbNewLine
        ' The item count is the number of item rows, not the sum of their quantities.
        texto &= Linha("Qtde. total de itens", CStr(itens.Rows.Count), largura)
        ' The amount due comes from the fiscal record's value, not from a sum of the items printed
        ' above.
        texto &= Linha("Valor a pagar R$", Moeda(documento("valor")), largura)
        texto &= "</linha_simples>" & vbNewLine
        ' A null issue time prints the current time instead.
        texto &= "Numero " & documento("numero_cupom").ToString & " Serie " & documento("numero_serie").ToString & " " & CDate(If(IsDBNull(documento("datahora_emissor")), Date.Now, documento("datahora_emissor"))).ToString("dd/MM/yyyy HH:mm:ss") & vbNewLine
        texto &= "Protocolo: " & documento("numero_protocolo").ToString & vbNewLine
        texto &= "Consulte pela chave de acesso:" & vbNewLine
        texto &= documento("chave_nfe_nfce").ToString & vbNewLine
        texto &= "</linha_dupla>" & vbNewLine
        Return texto
    End Function

    ''' <summary>
    ''' A document that the program wrote line by line in gw_impressao under one print number (the request's
    ''' control number) for this till; the lines are removed once printed.
    ''' </summary>
    Private Function ImprimeDocumentoGeral() As Boolean
        Dim numeroImpressao As Long = NumeroControlePesquisa()
        ' The lines are found by the licensed till number and the print number, in insertion
        ' order.
        Dim linhas As DataTable = Consulta("select id,dados_impressao from gw_impressao where numero_caixa=@p0 and numero_impressao=@p1 order by id", NumeroCaixaLicenca, numeroImpressao)
        If linhas.Rows.Count = 0 Then Throw New Exception("Nenhum documento para a impressão " & numeroImpressao & "!")
        Dim texto As String = ""
        For Each linha As DataRow In linhas.Rows
            texto &= linha("dados_impressao").ToString
            ' A newline is added only when the text so far does not end in a line feed, so lines
            ' stored with their own CRLF are not doubled. An empty stored line adds nothing after
            ' such a line.
            If Not texto.EndsWith(vbLf) Then texto &= vbNewLine
        Next
        ImprimeDocumento(texto)
        ' The lines are deleted only after printing returns; if printing throws, they remain for a
        ' later retry.
        Consulta("delete from gw_impressao where numero_caixa=@p0 and numero_impressao=@p1", NumeroCaixaLicenca, numeroImpressao)
        Return True
    End Function

#End Region

#Region "ETIQUETAS"

    ''' <summary>The dispatch label of a delivery order, on the label printer of the till's configuration.</summary>
    Public Function EtiquetaExpedicao(ByVal numeroPedido As Long) As Boolean
        Try
            CarregaLicenca()
            ' The system configuration must load and the till must have a label printer enabled
            ' before any order is read.
            If Not configuracao.ObterConfiguracao(0) Then Throw New Exception("Não foi possível obter as configurações do sistema!")
            If Not configuracao.Caixa.Etiquetadora Then Throw New Exception("Nenhuma etiquetadora configurada!")
            ' Only the order's first live item is read, because the label needs only the customer
            ' and address.
            Dim itens As DataTable = Consulta("select * from gw_vendas where idloja=@p0 and numero_pedido=@p1 and excluido=0 order by id limit 1", IdLojaPesquisa(), numeroPedido)
            If itens.Rows.Count = 0 Then Throw New Exception("Pedido " & numeroPedido & " não encontrado!")
            Dim pedido As DataRow = itens.Rows(0)
            Dim lista As New List(Of ProdutoEtiquetasModel)
            lista.Add(New ProdutoEtiquetasModel With {
                .Cliente = New ClienteEtiquetaModel With {
                    .nome_completo = pedido("nome_completo_cliente").ToString,
                    .endereco = pedido("endereco").ToString,
                    .numero = pedido("endereco_numero").ToString,
                    .complemento = pedido("complemento_endereco").ToString,
                    .bairro = pedido("bairro").ToString,
                    .cidade = pedido("cidade").ToString,
                    .uf = pedido("uf").ToString,
                    .estado = pedido("uf").ToString,
                    .cep = pedido("cep").ToString,
                    .numero_pedido = CStr(numeroPedido)},
                .qtd = Math.Max(1, configuracao.Caixa.EtiquetadoraVias)})
            ' The standard layout is always used here, on the model and printer set for the till.
            Return ImprimeEtiqueta(lista, configuracao.Caixa.EtiquetadoraModelo, configuracao.Caixa.EtiquetadoraImpressora, ModeloImpressaoEtiqueta.Padrao)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Prints qtd labels of each entry on the named label printer (a printer of the Windows spooler). The
    ''' Padrao layout puts the order number first; Muleki puts the customer's name first, in large print.
    ''' </summary>
    Public Function ImprimeEtiqueta(ByVal lista As List(Of ProdutoEtiquetasModel), ByVal modelo As ModeloEtiquetadora, ByVal nomeImpressora As String, ByVal layout As ModeloImpressaoEtiqueta) As Boolean
        Try
            ' An empty list or a blank printer name stops before any text is built.
            If IsNothing(lista) OrElse lista.Count = 0 Then Throw New Exception("Nenhuma etiqueta informada!")
            If String.IsNullOrEmpty(nomeImpressora) Then Throw New Exception("Etiquetadora sem impressora configurada!")
            ' Labels are 40 characters wide on the models the configuration offers.
            Dim largura As Integer = 40
            Dim texto As String = ""
            For Each etiqueta As ProdutoEtiquetasModel In lista
                ' An entry without customer data prints with an empty customer model instead of
                ' failing.
                Dim cliente As ClienteEtiquetaModel = If(etiqueta.Cliente, New ClienteEtiquetaModel)
                Dim corpo As String = ""
                Select Case layout
                    Case ModeloImpressaoEtiqueta.Muleki
                        ' This layout prints the customer's name in <e>, cut to half the label
                        ' width (20 characters).
                        corpo &= "<e>" & Mid(cliente.nome_completo, 1, CInt(largura / 2)) & "</e>" & vbNewLine
                        corpo &= "Pedido: " & cliente.numero_pedido & vbNewLine
                    Case Else
                        corpo &= "<e>Pedido " & cliente.numero_pedido & "</e>" & vbNewLine
                        corpo &= Mid(cliente.nome_completo, 1, largura) & vbNewLine
                End Select
                corpo &= Mid(cliente.endereco & ", " & cliente.numero, 1, largura) & vbNewLine
                If Not String.IsNullOrEmpty(cliente.complemento) Then corpo &= Mid(cliente.complemento, 1, largura) & vbNewLine
                ' The state prints uf, or estado when uf is empty; each address line is cut to the
                ' 40-character width.
                corpo &= Mid(cliente.bairro & " - " & cliente.cidade & "/" & If(String.IsNullOrEmpty(cliente.uf), cliente.estado, cliente.uf), 1, largura) & vbNewLine
                corpo &= "CEP " & cliente.cep & vbNewLine
                corpo &= "</linha_simples>" & vbNewLine
                ' Each label body is repeated qtd times, with at least one copy even when qtd is
                ' zero or negative.
                For via As Integer = 1 To Math.Max(1, etiqueta.qtd)
                    texto &= corpo
                Next
            Next
            ' The text is kept in ConteudoImpressao before spooling, so it is available even if
            ' printing fails.
            ConteudoImpressao = texto
            ' The tagged text goes through TextoPlano at the label width and is then sent to the
            ' named spooler printer.
            ImprimeSpoolWindows(nomeImpressora, TextoPlano(texto, largura))
            Return True
        Catch ex As Exception
            ' The model is used only here, to name it in the error message.
            Throw New Exception(ex.Message & " (" & modelo.ToString & ")")
        End Try
    End Function

#End Region

End Class
