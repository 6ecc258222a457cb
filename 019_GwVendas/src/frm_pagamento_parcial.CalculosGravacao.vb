' Calculates and saves a partial payment at a table, where one customer's share of an order is
' split off, paid and recorded. Items are picked in grdViewProdutos, and a quantity is written
' into their qtdConsumo column, either a number or a fraction such as "1/3". The totals shown in
' lblTotalConsumo are built from those rows, and the payment methods entered are held in
' dtPagamentoLancados. Gravar validates the form, saves each item in Dados against the amount
' paid, spreads any amount paid beyond the consumption over items that still owe money through
' AbateSobraDeValor, records the payment methods and resets the form for the next customer.
' Function keys start these actions, and they are ignored while the form is disabled during
' saving.
Partial Public Class frm_pagamento_parcial
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Writes the entered quantity into qtdConsumo and recalculates each affected row, then shows
    ''' the sum of the row values in lblTotalConsumo. When no row is selected, every valid row is
    ''' updated; otherwise only the selected rows are.
    ''' </summary>
    Sub CalculaQtdInformada(ByVal qtdInformada As String)
        Try
            Dim dtTabelaVendas As DataTable = New DataTable
            Dim Calculo As New TorvaBex.cls_calculo_parcial
            Dim Calculos As New List(Of TorvaBex.cls_calculo_parcial)
            If IsNothing(Dados) Then Dados = New List(Of TorvaBex.cls_calculo_parcial)
            Dim PagamentosLancados As New List(Of TorvaBex.cls_calculo_parcial)
            Dim SelectedRowsIndexArr() As Integer
            ' Text that is not numeric is replaced by 1, so the later comparisons with zero always
            ' work on a number.
            If Not IsNumeric(qtdInformada) Then qtdInformada = 1
            dtTabelaVendas = vendasFuncoes.CarregaVendaRealizadaListagem(False, False, 1, False, False, True)
            ' When the sales listing returns no rows, the method ends and the grid and label stay
            ' unchanged.
            If Not dtTabelaVendas.Rows.Count > 0 Then Exit Sub
            ' The store and the order number come from the first listed sale and are used to look
            ' up the payments already posted for that order.
            Calculo.idloja = dtTabelaVendas.Rows(0).Item("idLoja")
            Calculo.numero_pedido = dtTabelaVendas.Rows(0).Item("numero_pedido")
            PagamentosLancados = Calculo.ObterPagamentosLancadosPorNumeroPedidoELoja()
            Dim Qtd As Integer = 1
            SelectedRowsIndexArr = grdViewProdutos.GetSelectedRows()
            Dim totalVendas As Double = 0
            Dim TotalConsumoLancado As Double = 0
            Dim TotalVendaRestante As Double = 0
            Dim TotalCalculadoLancaveis As Double = 0
            Dim Quantidades As Double = 1
            Dim TotalPagamentosLancados As Double = 0
            Dim TotalConsumo As Double = 0
            Dim Sucesso As Boolean = False
            If IsNumeric(Me.lblTotalVenda.Text) Then totalVendas = Me.lblTotalVenda.Text
            If PagamentosLancados.Count > 0 Then TotalPagamentosLancados = PagamentosLancados.Sum(Function(p) Convert.ToDouble(p.total))
            If IsNumeric(qtdInformada) Then Quantidades = qtdInformada
            If qtdInformada <= 0 Then Quantidades = 1
            TotalVendaRestante = totalVendas - TotalPagamentosLancados
            Dim QtdClientesLancado As Integer = PagamentosLancados.Where(Function(p) (1 = 1)).Count
            ' A name is required before anything is divided. Without one, the selection is cleared
            ' so the quantity is not applied to any row, and the cursor moves to the name field.
            If String.IsNullOrEmpty(Me.gwTxtNome.txt.Text) Then
                MessageBox.Show(Me, "Informe o nome para divisão!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                grdViewProdutos.ClearSelection()
                Me.gwTxtNome.txt.Focus()
                Exit Sub
            End If

            If Not SelectedRowsIndexArr.Length > 0 Then

                For i As Integer = 0 To grdViewProdutos.RowCount - 1
                    Dim Index As Integer = grdViewProdutos.GetRowHandle(i)
                    If grdViewProdutos.IsValidRowHandle(Index) Then

                        If qtdInformada > 0 Then
                            Me.grdViewProdutos.SetRowCellValue(Index, "qtdConsumo", qtdInformada)
                        End If
                        ' RealizaCalculoValores recalculates the row after its quantity is set and
                        ' returns the row's value, which is added to the consumption total.
                        TotalConsumo += RealizaCalculoValores(Index)
                    End If
                Next
            Else
                For Each ItemIndex As Integer In SelectedRowsIndexArr
                    If grdViewProdutos.IsValidRowHandle(ItemIndex) Then
                        If qtdInformada > 0 Then
                            Me.grdViewProdutos.SetRowCellValue(ItemIndex, "qtdConsumo", qtdInformada)
                        End If
                        TotalConsumo += RealizaCalculoValores(ItemIndex)
                    End If
                Next
            End If
            ' The total is formatted to 2 decimals and replaces the label's previous value rather
            ' than adding to it.
            Me.lblTotalConsumo.Text = utilitarios.FormataMoedaBrasil(TotalConsumo,, 2)
        Catch ex As Exception
            Call funcoesLocais.GravaErroGeral(ex)
        End Try


    End Sub
    ''' <summary>
    ''' Removes the payment method focused in grdViewPagamentos from dtPagamentoLancados after the
    ''' user confirms, then reloads the payments grid.
    ''' </summary>
    Sub ExcluiFormaPagamento()
        Dim linha As DataRow
        Try
            If Not dtPagamentoLancados.Rows.Count > 0 Then Exit Sub
            linha = Me.grdViewPagamentos.GetFocusedDataRow
            If IsNothing(linha) Then Exit Sub
            If MessageBox.Show("Deseja realmente excluir esta forma de pagamento?", "Cydarel", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.No Then Exit Sub

            For i As Integer = 0 To dtPagamentoLancados.Rows.Count - 1
                ' Rows already marked Deleted are skipped because reading a field of a deleted
                ' DataRow throws. The match is made on the "id" column, and only the first match
                ' is removed.
                If dtPagamentoLancados.Rows(i).RowState <> DataRowState.Deleted AndAlso CInt(linha.Item("id").ToString) = CInt(dtPagamentoLancados.Rows(i).Item("id")) Then
                    ' Delete only marks the row as Deleted, so later reads that use
                    ' DataTable.Select() with no arguments (as in Gravar) leave it out of their
                    ' sums.
                    dtPagamentoLancados.Rows(i).Delete()
                    Exit For
                End If
            Next

            CarregaFormasPagamentosLancadas()
            If grdViewPagamentos.RowCount > 0 Then
                Me.grdViewPagamentos.Focus()
            Else
                Call BloquearCampos(False)
                Me.cboPagamento.Focus()
            End If

        Catch ex As Exception
            Call funcoesLocais.GravaErroGeral(ex)
        End Try
    End Sub
    Private Sub txtMesa_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs)
        ' The typed character is replaced by the result of utilitarios.SomenteNumeros for this key
        ' event.
        e.KeyChar = utilitarios.SomenteNumeros(e)
    End Sub
    Private Sub txtMesa_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then CarregaMesaCartao()
    End Sub
    ''' <summary>
    ''' Spreads the amount in troco over the grid rows that still have a positive valor_restante,
    ''' saving one record per row until troco runs out. A value of zero or below does nothing.
    ''' </summary>
    Sub AbateSobraDeValor(troco As Double)
        Try
            Dim dr As DataRow
            Dim produtoPagLista As TorvaBex.cls_calculo_parcial
            If troco > 0 Then
                ' The table is reloaded before the rows are read, so valor_restante is taken from
                ' the data as it stands after the items saved in Gravar.
                Call CarregaMesaCartao()
                For i As Integer = 0 To grdViewProdutos.RowCount - 1
                    Dim Index As Integer = grdViewProdutos.GetRowHandle(i)
                    If grdViewProdutos.IsValidRowHandle(Index) Then
                        dr = grdViewProdutos.GetDataRow(Index)
                        If Not IsNothing(dr) Then
                            If CDbl(dr.Item("valor_restante")) > 0 AndAlso troco > 0 Then
                                produtoPagLista = New TorvaBex.cls_calculo_parcial
                                produtoPagLista.id_produto = dr.Item("id")
                                produtoPagLista.qtd_vendida = dr.Item("quantidade")
                                produtoPagLista.codigo_produto = dr.Item("codigo_produto")
                                produtoPagLista.descricao = dr.Item("descricao_produto")
                                produtoPagLista.unidade = dr.Item("unidade_venda")
                                produtoPagLista.valor_unitario = dr.Item("total_com_servico")
                                produtoPagLista.mesa = Me.gwTxtMesa.txt.Text
                                produtoPagLista.numero_pedido = dr.Item("numero_pedido")
                                produtoPagLista.nome = Me.gwTxtNome.txt.Text
                                produtoPagLista.nome_operador = vendasFuncoes.Abertura.NomeCompletoOperadorAbertura
                                produtoPagLista.codigo_operador = vendasFuncoes.Abertura.CodigoOperadorAbertura
                                produtoPagLista.idloja = licenca.Cliente(0).DadosFiscais.IdLoja
                                produtoPagLista.qtd_consumo = CInt(dr.Item("qtdConsumo"))
                                ' The record starts with the row's whole remaining value as its
                                ' total before it is calculated against the amount left.
                                produtoPagLista.total = CDbl(dr.Item("valor_restante"))
                                ' CalcularPorValorPago returns the amount still left, and that
                                ' amount is carried to the next row. For example, with 20 left and
                                ' rows owing 15 and 10, the loop visits the second row with
                                ' whatever the first call returned.
                                troco = produtoPagLista.CalcularPorValorPago(troco)
                                Call produtoPagLista.Gravar()
                            End If
                        End If
                    End If
                Next

            End If
        Catch ex As Exception
            ' The exception is thrown again so that Gravar's handler re-enables the form and logs
            ' it.
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Validates the form, saves the customer's partial account and its payments, then clears the
    ''' form for the next customer. Every check before the confirmation leaves the form as it was.
    ''' </summary>
    Sub Gravar()
        Try
            If Not IsNumeric(Me.gwTxtMesa.txt.Text) Then
                MessageBox.Show("Necessário informar a mesa!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.gwTxtMesa.Focus()
                Exit Sub
            End If

            ' The table number must be a positive whole number. The numeric test above runs first
            ' so that CInt cannot fail on text.
            If CInt(Me.gwTxtMesa.txt.Text) <= 0 Then
                MessageBox.Show("Necessário informar a mesa!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.gwTxtMesa.Focus()
                Exit Sub
            End If

            If Trim(Me.gwTxtNome.txt.Text) = "" Then
                MessageBox.Show("Necessário informar o nome do cliente!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.gwTxtNome.Focus()
                Exit Sub
            End If
            If Not IsNumeric(Me.lblTotalConsumo.Text) Then
                MessageBox.Show("Nenhum consumo informado!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If CDec(Me.lblTotalConsumo.Text) <= 0 Then
                MessageBox.Show("Nenhum consumo informado!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' lblTroco must hold a number even though it is cleared after saving. This keeps a
            ' label that was left inconsistent from reaching the save.
            If Not IsNumeric(lblTroco.Text) Then
                MessageBox.Show("Valor do troco inválido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            Dim ValorPago As Double
            Dim TotalConsumo As Decimal
            Dim ValorUnitario As Double

            Dim ValorPorCliente As Double
            Dim Sobra As Double
            Dim valorEmAberto As Double

            Try
                vendasFuncoes.LancamentoDados.MesaCartao = Me.gwTxtMesa.txt.Text

                ' A name may be used only once for each table. Any exception from this check is
                ' shown to the user and cancels the save without logging.
                If vendasFuncoes.MesaPagamentoParcialVerificaClienteJaLancado(Trim(Me.gwTxtNome.txt.Text)) Then
                    MessageBox.Show("Este nome já foi ultilizado,operação cancelada!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Me.gwTxtNome.Focus()
                    Exit Sub
                End If

            Catch r As Exception
                MessageBox.Show(r.Message, "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End Try

            ' The default button is No, so pressing Enter on the question does not save.
            If MessageBox.Show("Você confirmar a gravação desta conta parcial?", "Cydarel", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then Exit Sub
            ' The form is disabled for the whole save, and the key handler checks this to ignore
            ' shortcuts. The catch below re-enables it.
            Me.Enabled = False
            ' Select() with no arguments returns only current rows, so payment methods marked
            ' Deleted are not counted in the amount paid.
            ValorPago = Me.dtPagamentoLancados.Select.Sum(Function(dr) CDbl(dr.Item("valor")))
            TotalConsumo = Dados.Sum(Function(s) s.total)
            TotalConsumo = Math.Round(TotalConsumo, 2)
            ValorPorCliente = Math.Round(ValorPago / grdViewProdutos.RowCount, 2)
            ValorUnitario = Math.Round(ValorPago - (ValorPorCliente * grdViewProdutos.RowCount), 3)
            ' valorEmAberto is the amount paid beyond the consumption. For example, 100 paid
            ' against 80 consumed gives 20, which AbateSobraDeValor spreads over items still
            ' owing. A value of zero or below is ignored there.
            valorEmAberto = ValorPago - Convert.ToDouble(TotalConsumo)

            ' While the payments are below the consumption, each item takes what it can from the
            ' remaining paid amount, and the returned value carries on to the next item. ValorPago
            ' itself stays the full paid amount, which is recorded with the payment methods below.
            Sobra = ValorPago
            ' Every item in Dados is saved. When the amount paid already covers the consumption,
            ' no item is recalculated and each is saved with its own total.
            For i As Integer = 0 To Dados.Count - 1
                If Sobra < TotalConsumo Then
                    Sobra = Dados(i).CalcularPorValorPago(Sobra)
                End If
                Call Dados(i).Gravar()
            Next

            Call AbateSobraDeValor(valorEmAberto)

            ' The payment methods are recorded with the full amount paid and the customer's name.
            ' The receipt is printed only when that call returns True.
            If vendasFuncoes.MesaPagamentoParcialGravaFormaPagamento(Me.dtPagamentoLancados, ValorPago, Me.gwTxtNome.txt.Text) Then Call vendasFuncoes.ImprimeComprovantePagamentoParcial(Me.gwTxtNome.txt.Text)
            ' The fields, the payment table and its grid are reset. The table and the remaining
            ' payments are then reloaded, so the next customer starts from the updated order.
            Me.lblTotalConsumo.Text = "0,00"
            Me.lblTroco.Text = "0,00"
            Me.gwTxtNome.txt.Text = ""
            Me.gwTxtQtdPessoas.txt.Text = ""
            Me.dtPagamentoLancados.Rows.Clear()
            Me.grdControlPagamentos.DataSource = Nothing
            Call CarregaMesaCartao()
            Call CarregaFormasPagamentosLancadas()
            Me.Enabled = True
            MessageBox.Show("Operação concluída com sucesso!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Call BloquearCampos(False)
            Me.gwTxtNome.Focus()

        Catch ex As Exception
            Me.Enabled = True
            Call funcoesLocais.GravaErroGeral(ex)
        End Try
    End Sub

    ''' <summary>
    ''' For each product loaded for the table, finds the grid row with the same id and sets
    ''' qtdDiferenca to the row's quantity minus the quantity already consumed. For example, a
    ''' quantity of 4 with 1.5 consumed gives 2.5.
    ''' </summary>
    Sub CalculaQtdLancadaCalculoDiferenca()
        Try
            Dim dtTabelaProdutos As DataTable = New DataTable
            Dim QtdConsumo As Decimal = 0
            Dim QtdDiferenca As Decimal = 0

            ' Without a numeric table number nothing is loaded, and the grid keeps its current
            ' differences.
            If Not IsNumeric(Me.gwTxtMesa.txt.Text) Then Exit Sub
            vendasFuncoes.LancamentoDados.MesaCartao = Me.gwTxtMesa.txt.Text
            dtTabelaProdutos = vendasFuncoes.MesaPagamentoParcialCarregaListagemProdutos(OpcaoAgrupamentoPagamentoParceladoEnum.ID_PRODUTO)
            If dtTabelaProdutos.Rows.Count > 0 Then
                For i As Integer = 0 To dtTabelaProdutos.Rows.Count - 1
                    For y As Integer = 0 To grdViewProdutos.RowCount - 1
                        If CInt(Me.grdViewProdutos.GetRowCellValue(y, "id")) = CInt(dtTabelaProdutos.Rows(i).Item("id_produto")) Then
                            QtdConsumo = CDec(dtTabelaProdutos.Rows(i).Item("qtd_consumo"))
                            QtdDiferenca = CDec(Me.grdViewProdutos.GetRowCellValue(y, "quantidade").ToString)
                            QtdDiferenca -= QtdConsumo
                            Me.grdViewProdutos.SetRowCellValue(y, "qtdDiferenca", QtdDiferenca)
                            ' Only the first grid row with a matching id is updated. Grid rows
                            ' with no matching product keep their previous qtdDiferenca.
                            Exit For
                        End If
                    Next
                Next
            End If

        Catch ex As Exception
            Call funcoesLocais.GravaErroGeral(ex)
        End Try
    End Sub
    Sub HabilitaExclusao()
        Try

        Catch ex As Exception
            Call funcoesLocais.GravaErroGeral(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Sums valor_unitario over the selected rows and shows it with 2 decimals in the current
    ''' culture. With no selection the label is left as it was, and any exception also leaves it
    ''' unchanged without logging.
    ''' </summary>
    Sub CalculaConsumo()
        Try
            Dim SelectedRowsIndexArr() As Integer = grdViewProdutos.GetSelectedRows()
            Dim totalConsumoCalculado As Double = 0
            If SelectedRowsIndexArr.Length > 0 Then

                For Each ItemIndex As Integer In SelectedRowsIndexArr
                    If grdViewProdutos.IsValidRowHandle(ItemIndex) Then
                        Dim p As DataRow = grdViewProdutos.GetDataRow(ItemIndex)
                        If Not IsNothing(p) Then
                            totalConsumoCalculado += (p.Item("valor_unitario"))
                        End If
                    End If

                Next
                lblTotalConsumo.Text = totalConsumoCalculado.ToString("N2", System.Globalization.CultureInfo.CurrentCulture)
            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Prints the partial-payment receipt again for the first selected row in the paid-customers
    ''' grid. Each row there is a calculated-item record.
    ''' </summary>
    Sub ImprimirComprovante()

        Try
            Dim SelectedRowsIndexArr() As Integer = grdViewClientesPagos.GetSelectedRows()
            If Not SelectedRowsIndexArr.Length > 0 Then Exit Sub
            If grdViewClientesPagos.IsValidRowHandle(SelectedRowsIndexArr(0)) Then
                Dim p As TorvaBex.cls_calculo_parcial = grdViewClientesPagos.GetRow(SelectedRowsIndexArr(0))
                If Not IsNothing(p) Then
                    ' The shared order number is set from the record before the print call, which
                    ' receives only the customer's name.
                    vendasFuncoes.LancamentoDados.NumeroPedido = p.numero_pedido
                    Call vendasFuncoes.ImprimeComprovantePagamentoParcial(p.nome)
                End If
            End If
        Catch ex As Exception
            Call funcoesLocais.GravaErroGeral(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Returns True when any selected row asks for more than its remaining quantity (qtdDiferenca),
    ''' and False when none does or nothing is selected. Rows with an empty qtdConsumo are not
    ''' checked.
    ''' </summary>
    Function ValidaQuantidadeLancadas() As Boolean
        Dim qtdPermitida As Decimal = 0
        Dim qtdConsumoLancado As String = ""
        Dim qtdCalculaProporcional() As String
        Dim qtdTotalProduto As Decimal = 0
        Dim qtdTotalDiferenca As Decimal = 0
        Try
            Dim SelectedRowsIndexArr() As Integer = grdViewProdutos.GetSelectedRows()
            If Not SelectedRowsIndexArr.Length > 0 Then Return False

            For i As Integer = 0 To SelectedRowsIndexArr.Length - 1
                Dim linha As Integer = SelectedRowsIndexArr(i)
                If grdViewProdutos.IsValidRowHandle(linha) Then
                    If Not Me.grdViewProdutos.GetRowCellValue(linha, "qtdConsumo").ToString = "" Then
                        qtdConsumoLancado = Me.grdViewProdutos.GetRowCellValue(linha, "qtdConsumo").ToString
                        qtdTotalDiferenca = CDec(Me.grdViewProdutos.GetRowCellValue(linha, "qtdDiferenca").ToString)
                        If IsNumeric(qtdConsumoLancado) Then
                            qtdPermitida = qtdConsumoLancado
                        Else

                            ' A quantity such as "a/b" means a shares out of b equal parts of the
                            ' remaining quantity. With qtdDiferenca 3 and "2/3", each part is 1
                            ' and the allowed quantity is 2.
                            qtdCalculaProporcional = Split(qtdConsumoLancado, "/")
                            If qtdCalculaProporcional.Length > 1 Then
                                If IsNumeric(qtdCalculaProporcional(0)) Then
                                    If IsNumeric(qtdCalculaProporcional(1)) Then
                                        ' A zero divisor takes the whole remaining quantity as one
                                        ' part instead of dividing by zero.
                                        If CDec(qtdCalculaProporcional(1)) > 0 Then
                                            ' Each part is rounded to 3 decimals through the
                                            ' currency formatter, and the resulting text is
                                            ' converted back to Decimal.
                                            qtdTotalProduto = utilitarios.FormataMoedaBrasil(qtdTotalDiferenca / qtdCalculaProporcional(1), , 3)
                                        Else
                                            qtdTotalProduto = qtdTotalDiferenca
                                        End If
                                    Else
                                        qtdPermitida = 0
                                    End If
                                Else
                                    qtdPermitida = 0
                                End If
                            Else
                                qtdPermitida = 0
                            End If
                            If IsNumeric(qtdCalculaProporcional(0)) Then
                                qtdPermitida = qtdTotalProduto * qtdCalculaProporcional(0)
                            Else
                                qtdPermitida = qtdTotalProduto
                            End If
                        End If
                        ' For example, a plain "2" against a remaining 1.5 returns True at once,
                        ' and the remaining rows are not checked.
                        If qtdPermitida > qtdTotalDiferenca Then Return True
                    End If

                End If
            Next
            Return False
        Catch ex As Exception
            Call funcoesLocais.GravaErroGeral(ex)
            ' An exception counts as exceeding the limit, so a caller that tests this result
            ' treats the input as invalid.
            Return True
        End Try
    End Function
    ''' <summary>
    ''' Adds up the value of the quantities entered in every grid row except the focused one, adds
    ''' that sum to the value already in lblTotalConsumo and returns the sum. Each call adds on top
    ''' of the label's current value.
    ''' </summary>
    Function ObterValorLancadoListagem() As Decimal
        Dim ValorUnitario As Decimal = 0
        Dim qtd As Decimal = 0
        Dim ResultadoQuantidade As Decimal = 0
        Dim TotalLancado As Decimal = 0
        Dim qtdCalculaProporcional() As String
        Dim LinhaAtiva As Integer = grdViewProdutos.FocusedRowHandle
        Dim quantidade As Decimal = 0
        Dim QtdDiferenca As Decimal
        Try

            For i As Integer = 0 To grdViewProdutos.RowCount - 1

                ' The focused row is left out of the sum, and rows with an empty qtdConsumo are
                ' skipped.
                If Not Me.grdViewProdutos.GetRowCellValue(i, "qtdConsumo").ToString = "" And Not i = LinhaAtiva Then
                    ValorUnitario = CDec(Me.grdViewProdutos.GetRowCellValue(i, "total_com_servico").ToString)
                    quantidade = CDec(Me.grdViewProdutos.GetRowCellValue(i, "quantidade").ToString)
                    QtdDiferenca = CDec(Me.grdViewProdutos.GetRowCellValue(i, "qtdDiferenca").ToString)
                    ' The unit price is taken from the row total including service. For example,
                    ' 30 for a quantity of 3 gives 10 per unit. A quantity of 0 raises a division
                    ' error, which is logged and makes the function return 0.
                    ValorUnitario = CDec(ValorUnitario / quantidade)
                    If IsNumeric(Me.grdViewProdutos.GetRowCellValue(i, "qtdConsumo").ToString) Then
                        qtd = CDec(Me.grdViewProdutos.GetRowCellValue(i, "qtdConsumo").ToString)
                    Else

                        ' Fractions follow the same rule as ValidaQuantidadeLancadas: a parts out
                        ' of b shares of qtdDiferenca. For example, "1/2" with qtdDiferenca 3
                        ' gives 1.5 units, or 15.00 at 10 each.
                        qtdCalculaProporcional = Split(Me.grdViewProdutos.GetRowCellValue(i, "qtdConsumo").ToString, "/")
                        If qtdCalculaProporcional.Length > 1 Then
                            If IsNumeric(qtdCalculaProporcional(0)) Then
                                If IsNumeric(qtdCalculaProporcional(1)) Then
                                    If CDec(qtdCalculaProporcional(1)) > 0 Then
                                        ResultadoQuantidade = QtdDiferenca / CDec(qtdCalculaProporcional(1))
                                    Else
                                        ResultadoQuantidade = QtdDiferenca
                                    End If
                                Else
                                    qtd = 0
                                End If
                            Else
                                qtd = 0
                            End If
                        Else
                            qtd = 0
                        End If
                        If IsNumeric(qtdCalculaProporcional(0)) Then
                            qtd = ResultadoQuantidade * qtdCalculaProporcional(0)
                        Else
                            qtd = ResultadoQuantidade
                        End If
                    End If
                    If qtd > 0 Then
                        ' Each row's value is rounded to 2 decimals before it is added, so the
                        ' total is a sum of rounded amounts.
                        TotalLancado += utilitarios.FormataMoedaBrasil(ValorUnitario * qtd, , 2)
                    Else
                        TotalLancado += 0
                    End If
                End If

            Next
            ' A label that is not numeric is reset to zero first so that the conversion to Decimal
            ' below does not fail.
            If Not IsNumeric(Me.lblTotalConsumo.Text) Then Me.lblTotalConsumo.Text = "0,00"
            Me.lblTotalConsumo.Text = utilitarios.FormataMoedaBrasil(TotalLancado + CDec(Me.lblTotalConsumo.Text), , 2)
            Return TotalLancado
        Catch ex As Exception
            Call funcoesLocais.GravaErroGeral(ex)
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' NovoFormLoad runs only when the form is actually visible at the moment it is shown.
    ''' </summary>
    Private Sub frm_pagamento_parcial_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Me.Visible Then Call NovoFormLoad()
    End Sub
    Private Sub btnFechar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Fechar()
    End Sub
    Private Sub frm_pagamento_parcial_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' While Gravar has the form disabled, all shortcuts are ignored, so a second save or a
        ' close cannot start during a save.
        If Me.Enabled = False Then Exit Sub

        ' The shortcuts are F3 for a new payment, F5 to save, F8 to remove a paid customer, Esc to
        ' close and F9 to reprint a receipt.
        If e.KeyCode = Keys.F3 Then
            Call NovoPagamento()
        End If

        If e.KeyCode = Keys.F5 Then Call Gravar()

        If e.KeyCode = Keys.F8 Then Call ExcluiClientePago()

        If e.KeyCode = Keys.Escape Then Call Fechar()
        If e.KeyCode = Keys.F9 Then Call ImprimirComprovante()

    End Sub

End Class
