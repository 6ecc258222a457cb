' Builds the text of a cash-register closing report by appending lines with inline printer tags
' such as <e>, <ce>, </linha_simples> and </linha_dupla> to the shared _conteudoFechamento field.
' Columns are padded with Space() counts worked out from _qtdColunasImpressora, so a label sits on
' the left and its value ends at the right edge. CabecalhoFechamento writes the header from the
' closed opening record and then calls ResumoTrocoAbertura for the change section.
' ObtemResumoFechamento fills several class-level totals, prints the summary and calls
' TotalRecebimentoBordero, which appends its own section and returns its total. Every method needs
' _idLoja and _numeroFechamento set beforehand.
Imports GwEnum
Imports CytaRio
Imports MireVel

Imports TorvaBex

Partial Public Class cls_fechamento_de_caixa

    ''' <summary>
    ''' obtem totais dos produtos mais vendidos, ordem de vendas abc de vendas
    ''' </summary>
    Private Function ResumoProdutosVendidosAbc() As Boolean
        Try
            Dim dt As New DataTable
            Dim qtdEspacamento As Integer = 1
            Dim qtdEspacamentoQtd As Integer = 1
            Dim qtdEspacamentoTotal As Integer = 1
            Dim totalQtd As Decimal = 0
            Dim totalDecQtd As Decimal = 0
            Dim totalx As Decimal = 0
            Dim totalVenda As Decimal = 0
            Dim posicao As Integer = 0
            Dim totalProdutos As Integer = 0
            'retorna apenas produtos comerciais
            vendas.Relatorios.VendasProdutos.IdLoja = _idLoja
            ' Store and closing number are set on the shared report object before ProdutosVendidos
            ' runs, because that query reads them as its filter.
            vendas.Relatorios.VendasProdutos.NumeroFechamento = _numeroFechamento

            ' The query is by closing number and grouped by product code; the loop below reads
            ' only the descricao_produto, quantidade and total columns.
            dt = vendas.Relatorios.VendasProdutos.ProdutosVendidos(OpcaoConsultaRelatorioVendas.NUMERO_FECHAMENTO, opcaoAgrupamentoProdutosVendidos.CODIGO_PRODUTO_AGRUPAMENTO, False, False, True, True, "", 0, "")

            ' With no rows, nothing is appended and the method still returns True.
            If dt.Rows.Count > 0 Then

                _conteudoFechamento += "<e>Abc de Vendas</e></ce>" & vbCrLf

                ' The last 19 columns are kept for the 7-wide quantity and 12-wide total fields.
                ' With 48 columns, posicao is 29, and the header gap is 20 (29 minus the 9 letters
                ' of "Descrição") plus 4.
                posicao = _qtdColunasImpressora - 19
                qtdEspacamento = posicao - 9
                qtdEspacamentoQtd = 4
                qtdEspacamentoTotal = 7

                _conteudoFechamento += "Descrição" & Space(qtdEspacamento + qtdEspacamentoQtd) & "Qtd" & Space(qtdEspacamentoTotal) & "Total" & vbCrLf

                For i As Integer = 0 To dt.Rows.Count - 1

                    ' Descriptions longer than posicao are cut to that length on the output line,
                    ' and the padding is clamped to 0 so Space never gets a negative count.
                    qtdEspacamento = posicao - Len(dt.Rows(i)("descricao_produto"))
                    If qtdEspacamento <= 0 Then qtdEspacamento = 0

                    ' The quantity is right-aligned in 7 characters: "12" gets 5 spaces in front.
                    ' The minimum of 1 keeps it apart from a long description.
                    qtdEspacamentoQtd = 7 - Len(CStr(dt.Rows(i)("quantidade")))
                    If qtdEspacamentoQtd <= 0 Then qtdEspacamentoQtd = 1

                    ' The formatted total is right-aligned in a 12-character field, with at least
                    ' one separating space.
                    qtdEspacamentoTotal = 12 - Len(utilitarios.FormataMoedaBrasil(dt.Rows(i)("total"), True))
                    If qtdEspacamentoTotal <= 0 Then qtdEspacamentoTotal = 1

                    _conteudoFechamento += Mid(dt.Rows(i)("descricao_produto"), 1, _qtdColunasImpressora - 19) & Space(qtdEspacamento + qtdEspacamentoQtd) & dt.Rows(i)("quantidade") & Space(qtdEspacamentoTotal) & utilitarios.FormataMoedaBrasil(dt.Rows(i)("total"), True) & vbCrLf

                    ' The raw column value is added, not the formatted text, so the grand total is
                    ' not affected by currency formatting.
                    totalVenda += dt.Rows(i)("total")


                Next

                ' The grand total is printed inside <e>, so its gap comes from
                ' ObterEspacamentoEsquerdaCaixaAlta instead of the plain width arithmetic used for
                ' the rows.
                qtdEspacamentoQtd = ObterEspacamentoEsquerdaCaixaAlta("Total", utilitarios.FormataMoedaBrasil(totalVenda, True), True, False)

                _conteudoFechamento += "Total" & Space(qtdEspacamentoQtd) & "<e>" & utilitarios.FormataMoedaBrasil(totalVenda, True) & "</e>" & vbCrLf

                _conteudoFechamento += "</linha_dupla>" & vbCrLf

            End If

            Return True

        Catch ex As Exception

            ' Each catch in this file rethrows a new Exception carrying only the message, so
            ' callers see the text but not the original exception type.
            Throw New Exception(ex.Message)

        End Try

    End Function
    Private Function CabecalhoFechamento() As Boolean

        Try

            Dim dtAbertura As New DataTable
            ' Only a record marked fechado=1 for this store and closing number is accepted, so an
            ' open cash session cannot produce a report.
            dtAbertura = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_abertura_caixa where idloja='" & _idLoja & "' and id='" & _numeroFechamento & "' and fechado=1", TipoConexaoBancoDados.Leitura, "", "evrafen")

            ' With no matching record the whole report stops here; none of the header is written.
            If dtAbertura.Rows.Count <= 0 Then Throw New Exception("Nenhum fechamento encontrada!")

            ' The trade name is cut to half the printer width inside <e>. For example, 48 columns
            ' allows 24 characters.
            _conteudoFechamento += "</zera>" & "<e><ce>" & Mid(licenca.Cliente(0).DadosFiscais.Fantasia, 1, _qtdColunasImpressora / 2) & "</ce></e>" & vbCrLf

            _conteudoFechamento += "<e>Fechamento de Caixa</e></ce>" & vbCrLf
            _conteudoFechamento += "Nº Fechamento: <e>" & _numeroFechamento & "</e>" & vbCrLf
            _conteudoFechamento += "Nº Caixa: <e>" & dtAbertura.Rows(0)("numero_caixa") & "</e>" & vbCrLf

            ' The reprint block appears only when qtd_reimpressao is above zero. A null in that
            ' column makes CInt throw, which ends up in the catch.
            If CInt(dtAbertura.Rows(0)("qtd_reimpressao")) > 0 Then

                _conteudoFechamento += "</linha_simples>" & vbCrLf
                _conteudoFechamento += "<e>Qtd Reimpressão " & dtAbertura.Rows(0)("qtd_reimpressao") & "</e>" & vbCrLf
                _conteudoFechamento += "Operador Reimpressão: " & dtAbertura.Rows(0)("nome_operador_reimpressao") & vbCrLf
                _conteudoFechamento += "Data Reimpressão: " & dtAbertura.Rows(0)("datahora_reimpressao") & vbCrLf
                _conteudoFechamento += "</linha_simples>" & vbCrLf

            End If

            _conteudoFechamento += "Abertura :<e>" & utilitarios.FormataDataHoraBrasilSemSegundos(dtAbertura.Rows(0)("datahoraabertura")) & "</e></ce>" & vbCrLf

            _conteudoFechamento += "Fechamen.:<e>" & utilitarios.FormataDataHoraBrasilSemSegundos(dtAbertura.Rows(0)("datahorafechamento")) & "</e></ce>" & vbCrLf

            _conteudoFechamento += "Data Impressão: " & utilitarios.DataHoraServidor & vbCrLf
            _conteudoFechamento += "Operador Abertura: " & dtAbertura.Rows(0)("nome_operador") & vbCrLf
            _conteudoFechamento += "Operador Fechamento: " & dtAbertura.Rows(0)("nome_gerente") & vbCrLf
            _conteudoFechamento += "Periodo: " & dtAbertura.Rows(0)("periodo") & vbCrLf
            _conteudoFechamento += "</linha_dupla>" & vbCrLf

            ' The change-control section always follows the header directly, because the header
            ' writer calls it itself.
            ResumoTrocoAbertura()


            Return True

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function
    Private Function ResumoTrocoAbertura() As Boolean

        Try

            Dim espacamento As Integer = 0

            ' NumeroFechamento must be set before ResumoTrocoAberturaFechamento runs; that call
            ' loads the Troco, TrocoAnterior and DiferencaTroco values read below.
            vendas.Abertura.NumeroFechamento = _numeroFechamento

            vendas.Abertura.ResumoTrocoAberturaFechamento()

            _conteudoFechamento += "<e>Controle de Troco</e></ce>" & vbCrLf

            ' 17 is the length of "Troco Abertura R$". With 48 columns and an 8-character value,
            ' 48 - (8 + 17) = 23 spaces, so the value ends at column 48. A value too wide still
            ' gets 1 space.
            espacamento = _qtdColunasImpressora - (Len(utilitarios.FormataMoedaBrasil(vendas.Abertura.Troco, True)) + 17)
            If espacamento <= 0 Then espacamento = 1
            _conteudoFechamento += "Troco Abertura R$" & Space(espacamento) & utilitarios.FormataMoedaBrasil(vendas.Abertura.Troco, True) & vbCrLf

            espacamento = _qtdColunasImpressora - (Len(utilitarios.FormataMoedaBrasil(vendas.Abertura.TrocoAnterior, True)) + 19)
            If espacamento <= 0 Then espacamento = 1
            _conteudoFechamento += "Troco Fechamento R$" & Space(espacamento) & utilitarios.FormataMoedaBrasil(vendas.Abertura.TrocoAnterior, True) & vbCrLf

            espacamento = _qtdColunasImpressora - (Len(utilitarios.FormataMoedaBrasil(vendas.Abertura.DiferencaTroco, True)) + 12)
            If espacamento <= 0 Then espacamento = 1
            _conteudoFechamento += "Diferenca R$" & Space(espacamento) & utilitarios.FormataMoedaBrasil(vendas.Abertura.DiferencaTroco, True) & vbCrLf

            _conteudoFechamento += "</linha_dupla>" & vbCrLf


            Return True

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try


    End Function

    Public Function ObtemResumoFechamento() As Boolean

        Try

            Dim espacamento As Integer = 0


            _conteudoFechamento += "<e>Quadro Resumo</e></ce>" & vbCrLf


            ' Gross sales are kept in a field as well as printed, because net sales below are
            ' derived from them.
            _vendaProdutoBruta = TotalVendaBrutaSemServico()


            Dim descontoAutomatico As Decimal = TotalDescontoRealizado()

            espacamento = _qtdColunasImpressora - (Len(utilitarios.FormataMoedaBrasil(_vendaProdutoBruta, True)) + 11)
            If espacamento <= 0 Then espacamento = 1
            _conteudoFechamento += "Venda Bruta" & Space(espacamento) & utilitarios.FormataMoedaBrasil(_vendaProdutoBruta, True) & vbCrLf

            espacamento = _qtdColunasImpressora - (Len(utilitarios.FormataMoedaBrasil(_descontoManual, True)) + 12)
            If espacamento <= 0 Then espacamento = 1
            _conteudoFechamento += "Desconto (-)" & Space(espacamento) & utilitarios.FormataMoedaBrasil(_descontoManual, True) & vbCrLf

            ' Net sales equal gross minus automatic and manual discounts. For example, 1000 - (50
            ' + 20) = 930. The result is printed bold with the large-text spacing helper.
            _vendaLiquida = utilitarios.FormataMoedaBrasil(_vendaProdutoBruta - (_descontosAutomatico + _descontoManual), True)
            espacamento = ObterEspacamentoEsquerdaCaixaAlta("Venda Liquida(=)", utilitarios.FormataMoedaBrasil(_vendaLiquida, True), True, False)

            _conteudoFechamento += "Venda Liquida(=)" & Space(espacamento) & "<e>" & utilitarios.FormataMoedaBrasil(_vendaLiquida, True) & "</e>" & vbCrLf


            'serviço


            _conteudoFechamento += "<ce>Outras receitas</ce>" & vbCrLf


            ' All "other income" totals are fetched first and stored in fields, and only then
            ' printed, so later sections can reuse them.
            _pendurasRecebidas = TotalCreditoPendura()

            _servico = TotalServico(GwEnum.Enuns.SetorComissaEnum.MESA)

            _taxaEntrega = TotalServico(GwEnum.Enuns.SetorComissaEnum.DELIVERY)

            ' The service total combines the table-service (MESA) and delivery (DELIVERY) amounts.
            _totalTaxaServico = _servico + _taxaEntrega


            _repique = TotalRepique(GwEnum.Enuns.SetorRepiqueEnum.Automatico)
            _repiqueManual = TotalRepique(GwEnum.Enuns.SetorRepiqueEnum.Manual)
            _totalRepiqueSistema = _repique + _repiqueManual


            _pendurasRealizadas = TotalPenduraRealizada()

            _cortesias = TotalCortesia()

            Dim retiradaSangria As Decimal = TotalPagamentoRetirada()

            ' Each line pads by label length (19 for "Pendura Recebida(+)", 10 for "Serviço(+)"
            ' and so on) so values stay right-aligned, with a minimum of 1 space.
            espacamento = _qtdColunasImpressora - (Len(utilitarios.FormataMoedaBrasil(_pendurasRecebidas, True)) + 19)
            If espacamento <= 0 Then espacamento = 1
            _conteudoFechamento += "Pendura Recebida(+)" & Space(espacamento) & utilitarios.FormataMoedaBrasil(_pendurasRecebidas, True) & vbCrLf

            espacamento = _qtdColunasImpressora - (Len(utilitarios.FormataMoedaBrasil(_servico, True)) + 10)
            If espacamento <= 0 Then espacamento = 1
            _conteudoFechamento += "Serviço(+)" & Space(espacamento) & utilitarios.FormataMoedaBrasil(_servico, True) & vbCrLf

            espacamento = _qtdColunasImpressora - (Len(utilitarios.FormataMoedaBrasil(_taxaEntrega, True)) + 15)
            If espacamento <= 0 Then espacamento = 1
            _conteudoFechamento += "Taxa Entrega(+)" & Space(espacamento) & utilitarios.FormataMoedaBrasil(_taxaEntrega, True) & vbCrLf


            espacamento = _qtdColunasImpressora - (Len(utilitarios.FormataMoedaBrasil(_repiqueManual, True)) + 17)
            If espacamento <= 0 Then espacamento = 1
            _conteudoFechamento += "Repique Manual(+)" & Space(espacamento) & utilitarios.FormataMoedaBrasil(_repiqueManual, True) & vbCrLf


            espacamento = _qtdColunasImpressora - (Len(utilitarios.FormataMoedaBrasil(_repique, True)) + 21)
            If espacamento <= 0 Then espacamento = 1
            _conteudoFechamento += "Repique Automatico(+)" & Space(espacamento) & utilitarios.FormataMoedaBrasil(_repique, True) & vbCrLf

            ' The sum is net sales plus received penduras, service, delivery fee and both
            ' repiques. For example, 930 + 40 + 93 + 15 + 10 + 5 = 1093. 25 is the label length.
            espacamento = _qtdColunasImpressora - (Len(utilitarios.FormataMoedaBrasil(_vendaLiquida + _pendurasRecebidas + _servico + _taxaEntrega + _repique + _repiqueManual, True)) + 25)
            If espacamento <= 0 Then espacamento = 1
            _conteudoFechamento += "Venda Liquida + Outras(=)" & Space(espacamento) & utilitarios.FormataMoedaBrasil(_vendaLiquida + _pendurasRecebidas + _servico + _taxaEntrega + _repique + _repiqueManual, True) & vbCrLf

            _conteudoFechamento += "</linha_simples>" & vbCrLf


            ' System income is computed before the bordero-only check, so _faturamentoLiquido is
            ' filled in both modes.
            _faturamentoLiquido = TotalRecebimentoSistema()

            ' In bordero-only mode, all text appended so far is dropped, including any header
            ' already written, so the printout starts with the bordero section.
            If configuracao.Geral.FechamentoSomenteBordero Then
                _conteudoFechamento = ""
            End If

            ' TotalRecebimentoBordero both appends the bordero section and returns its sum, so it
            ' has to run after the clear above.
            _totalBordero = TotalRecebimentoBordero()

            'Não continua imprimindo as informações proximas ao bordero é porque a impressão será apenas o bordero
            If configuracao.Geral.FechamentoSomenteBordero Then
                ' Returning here skips the final result block, so _diferencaCaixa is not updated
                ' in bordero-only mode.
                Return True
            End If

            _conteudoFechamento += "<e>Resultado Final</e></ce>" & vbCrLf
            _conteudoFechamento += "</linha_simples>" & vbCrLf


            espacamento = _qtdColunasImpressora - (Len(utilitarios.FormataMoedaBrasil(_totalBordero, True)) + 13)
            If espacamento <= 0 Then espacamento = 1
            _conteudoFechamento += "Bordero Caixa" & Space(espacamento) & utilitarios.FormataMoedaBrasil(_totalBordero, True) & vbCrLf

            espacamento = _qtdColunasImpressora - (Len(utilitarios.FormataMoedaBrasil(_faturamentoLiquido, True)) + 19)
            If espacamento <= 0 Then espacamento = 1
            _conteudoFechamento += "Faturamento Liquido" & Space(espacamento) & utilitarios.FormataMoedaBrasil(_faturamentoLiquido, True) & vbCrLf

            ' The difference is the declared bordero minus system income. For example, 1050 - 1000
            ' = 50; a negative value means less was declared than the system recorded.
            _diferencaCaixa = _totalBordero - _faturamentoLiquido

            ' The value's length is counted twice and the rest is halved, and the padding sits
            ' inside <e>. With 48 columns and a 6-character value: 48 - 12 - 12 = 24, then 12
            ' spaces. An odd result such as 25 / 2 = 12.5 is rounded by the Integer assignment (to
            ' 12).
            espacamento = _qtdColunasImpressora - 12 - Len(utilitarios.FormataMoedaBrasil(_diferencaCaixa, True)) * 2
            espacamento = espacamento / 2
            If espacamento <= 0 Then espacamento = 1
            _conteudoFechamento += "Resultado(=)" & "<e>" & Space(espacamento) & utilitarios.FormataMoedaBrasil(_diferencaCaixa, True) & "</e>" & vbCrLf

            _conteudoFechamento += "</linha_dupla>" & vbCrLf


            Return True

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function


    ''' <summary>
    ''' Retorna somente os recebimentos presentes no bordero do fechamento de caixa
    ''' </summary>
    Public Function TotalRecebimentoBordero() As Decimal
        Try

            ' Both identifiers are checked here because this method is Public and can be called
            ' without the summary.
            If _idLoja <= 0 Then Throw New Exception("Informe o id da loja!")
            If _numeroFechamento <= 0 Then Throw New Exception("Informe o numero do fechamento!")

            Dim dt As New DataTable
            Dim total As Decimal = 0
            Dim espacamento As Integer = 0
            Dim espacamentoValor As Integer = 0


            ' The section heading and column header are appended before loading, so they print
            ' even when there are no rows. The total line does not.
            _conteudoFechamento += "<e>Bordero Caixa</e></ce>" & vbCrLf
            _conteudoFechamento += "Todos os recebimentos informados" & vbCrLf
            _conteudoFechamento += "pelo operador do caixa no fechamento" & vbCrLf

            ' Room for the description is the width minus the 12-character value field. With 48
            ' columns, 48 - 12 - 9 = 27 spaces plus 7 sit before "Valor".
            espacamento = _qtdColunasImpressora - 12 - Len("Descrição")
            espacamentoValor = 12 - Len("Valor")

            _conteudoFechamento += "Descrição" & Space(espacamento + espacamentoValor) & "Valor" & vbCrLf


            ' The rows hold the payment entries the operator typed at closing; only descricao_pag
            ' and valor are used.
            dt = CarregaPreConciliacaoLancadaPeloCaixa()

            If dt.Rows.Count > 0 Then

                For i As Integer = 0 To dt.Rows.Count - 1

                    ' Descriptions are cut to width minus 12 so the value field always fits on the
                    ' same line. Each entry is followed by a single separator line.
                    espacamento = _qtdColunasImpressora - 12 - Len(Mid(dt.Rows(i)("descricao_pag"), 1, _qtdColunasImpressora - 12))
                    espacamentoValor = 12 - Len(utilitarios.FormataMoedaBrasil(dt.Rows(i)("valor"), True))

                    If espacamento <= 0 Then espacamento = 0
                    If espacamentoValor <= 0 Then espacamentoValor = 1

                    _conteudoFechamento += Mid(dt.Rows(i)("descricao_pag"), 1, _qtdColunasImpressora - 12) & Space(espacamento + espacamentoValor) & utilitarios.FormataMoedaBrasil(dt.Rows(i)("valor"), True) & vbCrLf
                    _conteudoFechamento += "</linha_simples>" & vbCrLf


                    total += dt.Rows(i)("valor")

                Next


                espacamentoValor = ObterEspacamentoEsquerdaCaixaAlta("Total", utilitarios.FormataMoedaBrasil(total, True), True, False)

                _conteudoFechamento += "Total" & Space(espacamentoValor) & "<e>" & utilitarios.FormataMoedaBrasil(total, True) & "</e>" & vbCrLf

                _conteudoFechamento += "</linha_dupla>" & vbCrLf

            End If


            ' Returns 0 when there are no rows, which makes the printed result equal to minus the
            ' system income.
            Return total

        Catch ex As Exception

            Throw New Exception(ex.Message)

        End Try


    End Function

End Class
