' Runs split payment of the order for the table or card number typed in gwTxtMesa.
' CarregaMesaCartao validates that number, loads the order's items and adds the qtdConsumo and
' valor_restante columns, working out what is left of each item from the shared Dados list.
' RealizaCalculoValores turns a grid row into one share and puts it in Dados; CarregaClientesPagos
' and CarregaProdutosClientePago then show Dados grouped by name. GravaFormaPagamento appends
' payment rows to dtPagamentoLancados and rebinds them through CarregaFormasPagamentosLancadas,
' which then calls CalculaTroco. Every method catches exceptions and hands them to
' funcoesLocais.GravaErroGeral.
Imports TorvaBex

Partial Public Class frm_pagamento_parcial
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' The checks run in this order: products exist, consumption total is positive, a payment
    ''' method is chosen, amount is positive. Any failure shows a message, focuses the offending
    ''' control and leaves without touching contador or dtPagamentoLancados.
    ''' </summary>
    Public Sub GravaFormaPagamento()

        Try
            '1 - verifica se nao tem quantidade de produtos
            If grdViewProdutos.RowCount <= 0 Then
                MessageBox.Show("Necessário informar os produtos!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.gwTxtMesa.Focus()
                Exit Sub
            End If


            '2 - verifica se nao tem valor de consumo
            If IsNumeric(lblTotalConsumo.Text) = False Then
                MessageBox.Show("Nenhum valor de consumo informado!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                grdViewProdutos.Focus()
                Exit Sub
            ElseIf CDec(lblTotalConsumo.Text) <= 0 Then
                MessageBox.Show("Nenhum valor de consumo informado!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                grdViewProdutos.Focus()
                Exit Sub
            End If

            '3 - verifica se nao tem forma de pagamento
            If cboPagamento.Text = "" Then
                MessageBox.Show("Necessário selecionar a forma de pagamento!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                cboPagamento.Focus()
                Exit Sub
            End If

            '4 - verifica se celula do valor nao eh numerico
            If IsNumeric(gwTxtValor.txt.Text) = False OrElse CDec(gwTxtValor.txt.Text) <= 0 Then
                MessageBox.Show("Valor inválido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                gwTxtValor.Focus()
                Exit Sub
            End If

            'carrega dados da forma de pagamento
            cadastro.FormasRecebimento.IdLoja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)
            cadastro.FormasRecebimento.Descricao = cboPagamento.GetColumnValue("descricao")
            cadastro.FormasRecebimento.Tipo = cboPagamento.GetColumnValue("tipo")

            If cadastro.FormasRecebimento.CarregaVariaveisFormaRecebimento(GwCadastro.OpcaoConsultaFormaRecebimentoEnum.DESCRICAO) = True Then
                ' contador is incremented only after a successful lookup, so a rejected method
                ' leaves no gap in the sequence. The amount is stored as the raw gwTxtValor text,
                ' which CalculaTroco later converts with CDec.
                contador += 1

                '6 - adiciona linha
                dtPagamentoLancados.Rows.Add(contador,
                                             cadastro.FormasRecebimento.IdFormaRecebimento,
                                             cadastro.FormasRecebimento.Descricao,
                                             cadastro.FormasRecebimento.Tipo,
                                             gwTxtValor.txt.Text)
            Else
                MessageBox.Show("Forma de pagamento não cadastrada!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                cboPagamento.Focus()
                Exit Sub
            End If

            '7 - carrega forma de pagamento
            CarregaFormasPagamentosLancadas()


            ' Clearing the amount and refocusing the combo prepares the next entry.
            ' BloquearCampos(True) is reached only after a payment row has been added.
            gwTxtValor.txt.Text = ""
            cboPagamento.Focus()

            BloquearCampos(True)

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub


    ''' <summary>
    ''' Sums the valor cell of every payment row and subtracts the consumption total. For example,
    ''' payments of 50,00 and 30,00 against a total of 72,50 show 7,50, and a shortfall shows as a
    ''' negative value.
    ''' </summary>
    Public Sub CalculaTroco()

        Try

            Dim troco As Decimal = 0.0

            ' The reset value uses a comma decimal separator and stays shown when the consumption
            ' total is not numeric.
            lblTroco.Text = "0,00"

            If IsNumeric(lblTotalConsumo.Text) = False Then Exit Sub

            For i As Integer = 0 To grdViewPagamentos.RowCount - 1
                troco += CDec(grdViewPagamentos.GetRowCellValue(i, "valor"))
            Next

            lblTroco.Text = utilitarios.FormataMoedaBrasil((troco - CDec(lblTotalConsumo.Text)), True, 2)

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub


    ''' <summary>
    ''' Rebinding to dtPagamentoLancados makes rows added since the last call appear. Change is
    ''' recomputed after every rebind.
    ''' </summary>
    Public Sub CarregaFormasPagamentosLancadas()

        Try

            grdControlPagamentos.DataSource = dtPagamentoLancados
            grdViewPagamentos.BestFitColumns()

            CalculaTroco()

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub

    ''' <summary>
    ''' Non-numeric table text returns silently at this point, so the "Mesa inválida" branches below
    ''' only report zero or negative numbers.
    ''' </summary>
    Public Sub CarregaMesaCartao()

        Try
            If Not IsNumeric(gwTxtMesa.txt.Text) Then Exit Sub

            Dim dt As New DataTable
            Dim dtPedido As New DataTable
            grdControlProdutos.DataSource = Nothing

            'validações
            'valida mesa
            If Not IsNumeric(gwTxtMesa.txt.Text) Then
                MessageBox.Show("Mesa inválida!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                gwTxtMesa.Focus()
                Exit Sub
            ElseIf CInt(gwTxtMesa.txt.Text) <= 0 Then
                MessageBox.Show("Mesa inválida!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                gwTxtMesa.Focus()
                Exit Sub
            End If

            'valida mesa fechada
            vendasFuncoes.LancamentoDados.Modulo = vendasFuncoes.Abertura.Modulo
            vendasFuncoes.LancamentoDados.MesaCartao = CInt(gwTxtMesa.txt.Text)
            If vendasFuncoes.MesaVerificaMesaCartaoFechada() = True Then
                MessageBox.Show("Mesa fechada!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                gwTxtMesa.Focus()
                Exit Sub
            End If


            'inclui mesa
            vendasFuncoes.MesaValidaMesaCartao()

            'bloqueia mesa cartão
            vendasFuncoes.MesaBloqueiaMesaCartao(False, False, False)

            'carrega pedido
            dt = vendasFuncoes.CarregaVendaRealizadaListagem(False, False, OrdenacaoProdutosVendidos.CODIGO_LANCAMENTO, False, False, True,
                                                             False, False, False, opcaoAgrupamentoProdutosVendidos.NENHUM, False, False, True,
                                                             OpcaoSmsProdutoVendidos.TODOS, "", False, OpcaoTabelaProdutosVendidosEnum.GW_VENDAS, "",
                                                             True, False, 0L, True, True)

            ' qtdConsumo is the number of shares an item is divided into, and valor_restante is
            ' the item total minus what Dados already holds for it. RealizaCalculoValores divides
            ' the second by the first.
            dt.Columns.Add("qtdConsumo", GetType(String))
            dt.Columns.Add("valor_restante", GetType(Decimal))

            If dt.Rows.Count <= 0 Then
                MessageBox.Show("Mesa sem movimento!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            Else
                ' The first row's order number becomes the current order number; an empty result
                ' has already exited above.
                vendasFuncoes.LancamentoDados.NumeroPedido = dt.Rows(0)("numero_pedido")
            End If


            Call CarregarDados()

            For indexPedido As Integer = 0 To dt.Rows.Count - 1

                Dim drProduto = dt.Rows(indexPedido)
                drProduto("qtdConsumo") = 1


                If Not IsNothing(drProduto) Then

                    ' With no Dados entries, the remaining value is the full total_com_servico.
                    ' Otherwise qtdConsumo is copied from the first entry matching product, unit
                    ' value, table and name. Every Dados total for that product id, whatever the
                    ' name, is subtracted; for example, 90 minus entries of 30 and 30 leaves 30.
                    drProduto("valor_restante") = CDbl(drProduto("total_com_servico"))

                    If Dados.Count > 0 Then

                        Dim ultProcessado = Dados.Where(Function(d) d.id_produto = drProduto("id") AndAlso
                                                            d.valor_unitario = drProduto("total_com_servico") AndAlso
                                                            d.mesa = gwTxtMesa.txt.Text AndAlso
                                                            d.nome = gwTxtNome.txt.Text).FirstOrDefault()


                        If Not IsNothing(ultProcessado) Then
                            drProduto("qtdConsumo") = ultProcessado.qtd_consumo
                        End If


                        drProduto("valor_restante") = CDbl(drProduto("total_com_servico")) - (Dados.Where(Function(d) d.id_produto = drProduto("id")).Sum(Function(s) CDbl(s.total)))

                    End If

                End If

            Next

            grdControlProdutos.DataSource = dt
            grdViewProdutos.BestFitColumns()

            ' The remaining label re-parses the two formatted labels with CDbl; for example,
            ' 150,00 sold minus 60,00 paid gives 90,00.
            lblTotalVenda.Text = utilitarios.FormataMoedaBrasil(vendasFuncoes.LancamentoDados.TotalComServico, True, 2)
            lblTotalPago.Text = utilitarios.FormataMoedaBrasil(Dados.Sum(Function(s) s.total), True, 2)
            lblRestante.Text = utilitarios.FormataMoedaBrasil(CDbl(lblTotalVenda.Text) - CDbl(lblTotalPago.Text), True, 2)
            CarregaClientesPagos()

            ' Locking the table field keeps later calculations on the loaded order. On touch
            ' screens an on-screen keyboard opens at the name box.
            gwTxtMesa.Enabled = False
            gwTxtNome.Focus()

            If vendasFuncoes.Abertura.ETelaTouch Then funcoesLocais.Teclado.AbrirTecladoAlfaNumericoAvulso(gwTxtNome.txt, gwTxtNome.PointToScreen(Point.Empty), False)

            'Retorno de mesa vazia
            If grdViewProdutos.RowCount <= 0 Then
                ' An empty products grid here resets the form through NovoPagamento.
                MessageBox.Show("Mesa sem movimento!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                NovoPagamento()
            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub

    ''' <summary>
    ''' Groups Dados by name and order number into one cls_calculo_parcial per group, with
    ''' valor_unitario holding the group's summed total; entries of 20 and 15 under one name and
    ''' order give one row of 35. The grouped query is bound directly.
    ''' </summary>
    Public Sub CarregaClientesPagos()

        Try

            grdControlClientesPagos.DataSource = Nothing
            grdControlProdutosPagos.DataSource = Nothing

            If Not IsNumeric(gwTxtMesa.txt.Text) Then Exit Sub


            Dim groupedQuery = From d In Dados
                               Group By p = New With {Key d.nome, Key d.numero_pedido} Into total = Group
                               Select New cls_calculo_parcial With {.nome = p.nome,
                                                                    .valor_unitario = total.Sum(Function(e) e.total),
                                                                    .numero_pedido = p.numero_pedido}


            grdControlClientesPagos.DataSource = groupedQuery
            grdViewClientesPagos.BestFitColumns()
            CarregaProdutosClientePago()

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub

    ''' <summary>
    ''' Leaves the products grid unbound when there are no rows, no selection, an invalid handle or
    ''' a null row. Otherwise it filters Dados by name only, orders by product code and keeps the
    ''' first entry for each product id.
    ''' </summary>
    Public Sub CarregaProdutosClientePago()

        Try

            Dim cliente As cls_calculo_parcial
            grdControlProdutosPagos.DataSource = Nothing

            If grdViewClientesPagos.RowCount <= 0 Then Exit Sub

            'Pega a celulas selecionadas
            Dim rowSelected = grdViewClientesPagos.GetSelectedRows

            If rowSelected.Length <= 0 Then Exit Sub
            If Not grdViewClientesPagos.IsValidRowHandle(rowSelected(0)) Then Exit Sub

            cliente = grdViewClientesPagos.GetRow(rowSelected(0))

            If IsNothing(cliente) Then Exit Sub

            grdControlProdutosPagos.DataSource = Dados.Where(Function(d) d.nome = cliente.nome).OrderBy(Function(p) p.codigo_produto).GroupBy(Function(p) p.id_produto).Select(Function(g) g.FirstOrDefault).ToList

            grdViewProdutosPagos.BestFitColumns()

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub

    ''' <summary>
    ''' Deletion is by name only and follows a Yes/No prompt whose default is No. The form is
    ''' disabled during the call and re-enabled both on success and in the Catch block, so an error
    ''' does not leave it disabled.
    ''' </summary>
    Public Sub ExcluiClientePago()

        Try

            Dim cliente As cls_calculo_parcial
            Dim dr As DataRow

            'Pega a celulas selecionadas
            Dim rowSelected = grdViewClientesPagos.GetSelectedRows

            If rowSelected.Length <= 0 Then Exit Sub
            If grdViewClientesPagos.RowCount <= 0 Then Exit Sub
            If Not grdViewClientesPagos.IsValidRowHandle(rowSelected(0)) Then Exit Sub

            dr = grdViewClientesPagos.GetDataRow(rowSelected(0))

            cliente = grdViewClientesPagos.GetRow(rowSelected(0))

            If IsNothing(cliente) Then Exit Sub

            If MessageBox.Show("Você confirmar a exclusão do cliente: " & cliente.nome & " ?", "Cydarel", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then Exit Sub

            Me.Enabled = False


            vendasFuncoes.MesaPagamentoParcialExcluiCliente(cliente.nome)

            Me.Enabled = True

            'refaz carga de cliente
            CarregaMesaCartao()
            ' The table and the grouped list are reloaded so both reflect the deletion before the
            ' success message.
            CarregaClientesPagos()

            MessageBox.Show("Operação concluída com sucesso!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Information)

            If grdViewClientesPagos.RowCount > 0 Then
                grdViewClientesPagos.Focus()
            Else
                gwTxtNome.txt.Focus()
            End If

        Catch ex As Exception
            Me.Enabled = True
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub


    ''' <summary>
    ''' Builds one share for the product at RowHandle: valor_restante divided by qtdConsumo, stamped
    ''' with the current table, name and order. Any existing entry for the same product id and
    ''' order, under any name, is removed first, so Dados keeps one entry per product and order.
    ''' Returns the uncorrected share, or 0 when the row is missing or an exception is logged.
    ''' </summary>
    Public Function RealizaCalculoValores(RowHandle As Integer) As Double

        Try

            Dim Processados As New cls_calculo_parcial

            Dim pg As Double = 0
            Dim pendente As Double = 0
            Dim restante As Double = 0
            Dim qtdPagamento As Double = 0
            Dim PagamentoTotal As Double = 0
            Dim ComparacaoValor As Double = 0

            Dim AjustaQuebraDivisao As Boolean = False

            'pega a linha
            Dim dr = grdViewProdutos.GetDataRow(RowHandle)

            ' Text that does not parse as an integer counts as one person.
            If Not Integer.TryParse(gwTxtQtdPessoas.txt.Text, qtdPagamento) Then
                qtdPagamento = 1
            End If


            If Not IsNothing(dr) Then


                ' For example, a remaining value of 100 with qtdConsumo 3 gives a share of 33.333…
                pendente = CDbl(dr("valor_restante")) / CInt(dr("qtdConsumo"))

                ' The adjustment applies only when qtdConsumo exceeds 1 and equals the people
                ' count plus one; for example, 3 people and qtdConsumo 4.
                If CInt(dr("qtdConsumo")) > 1 Then
                    'PERCENTUAL
                    AjustaQuebraDivisao = ((qtdPagamento + 1) = CInt(dr("qtdConsumo")))
                End If

                Processados = New cls_calculo_parcial
                Processados.id_produto = CLng(dr("id"))
                Processados.qtd_vendida = CDec(dr("quantidade"))
                Processados.codigo_produto = CLng(dr("codigo_produto"))
                Processados.descricao = CStr(dr("descricao_produto"))
                Processados.unidade = CStr(dr("unidade_venda"))
                Processados.valor_unitario = CDec(dr("total_com_servico"))
                Processados.mesa = CLng(gwTxtMesa.txt.Text)
                Processados.numero_pedido = dr("numero_pedido")
                Processados.nome = gwTxtNome.txt.Text
                Processados.nome_operador = "OPERADOR INTERNO"
                Processados.codigo_operador = 9999
                Processados.idloja = licenca.Cliente(0).DadosFiscais.IdLoja

                Processados.qtd_consumo = CInt(dr("qtdConsumo"))


                'processa pagamento
                'Pagamento = valor restante dividido pela qtd de consumo
                Processados.total = CDbl(dr("valor_restante")) / CInt(dr("qtdConsumo"))


                If AjustaQuebraDivisao = True Then
                    Dim diferenca As Double
                    Dim difString As String

                    ' Rounding correction: the shortfall is the remaining value minus the share
                    ' times the number of shares.
                    diferenca = (CDbl(dr("valor_restante")) - (Processados.total * CInt(dr("qtdConsumo"))))

                    ' "R" with the invariant culture writes the absolute floating-point residue
                    ' with a dot, which is replaced by a comma before CDbl. Math.Abs keeps the
                    ' added amount from being negative.
                    difString = Math.Abs(diferenca).ToString("R", System.Globalization.CultureInfo.InvariantCulture)
                    diferenca = Math.Round(CDbl(difString.Replace(".", ",")), 3)

                    Processados.total += CDbl(difString.Replace(".", ","))
                End If

                'decresce o pagamento que ja foi realizado
                Dados.RemoveAll(Function(x) x.id_produto = Processados.id_produto AndAlso
                                       x.numero_pedido = Processados.numero_pedido)

                Dados.Add(Processados)

            End If

            ' pendente is the per-share value computed before the rounding adjustment, so it can
            ' differ slightly from the stored total.
            Return pendente

        Catch ex As Exception
            Call funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Function


End Class
