' Handles keyboard entry of items into a combo order and spreads the combo's base price across the
' parts the customer picked. A typed code is searched for, looked up or rejected, then sorted into
' the assembly, mandatory or additional group before it is recorded. After that, the observation
' is attached, the order is checked, and the grid and the assembly form are refreshed. The methods
' share the list vendasFuncoes.LancamentoDados.ListagemLancamento and the product record in
' cadastro.Produtos, so whichever code was last loaded into DadosGerais.CodigoProduto decides what
' later lookups see. Each public method catches exceptions and passes them to
' funcoesLocais.GravaErroGeral.
Imports TorvaBex

Partial Public Class frm_combo_lancamento
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Moves the value of the base line (Titulo "-1") onto the priced MONTAGEM lines, giving each
    ''' line an equal share of the base total. It then zeroes the base line and puts any rounding
    ''' remainder on the last priced line. qtdItensDesconto is the number of shares.
    ''' </summary>
    Public Sub AjustaValoresProdutoCombo(qtdItensDesconto As Decimal)
        Try
            Dim lancto As cls_lancamento_itens = Nothing
            Dim qtdItensMontagem As Double = vendasFuncoes.LancamentoDados.ListagemLancamento.FindAll(AddressOf ProcuraItemDeMontagem).Sum(Function(x) x.Quantidade)
            ' SingleOrDefault gives 0 when there is no "-1" line and throws when there are
            ' several. The throw is caught below and logged.
            Dim vlUnitarioO As Double = vendasFuncoes.LancamentoDados.ListagemLancamento.FindAll(Function(y) y.Titulo = "-1").Select(Function(g) g.PrecoVenda).SingleOrDefault
            Dim vlDescO As Double = vendasFuncoes.LancamentoDados.ListagemLancamento.FindAll(Function(y) y.Titulo = "-1").Select(Function(g) g.Desconto).SingleOrDefault
            Dim vlTotalO As Double = vendasFuncoes.LancamentoDados.ListagemLancamento.FindAll(Function(y) y.Titulo = "-1").Select(Function(g) g.Total).SingleOrDefault
            Dim vlUnitMedio As Double = FormatNumber(vlTotalO / qtdItensMontagem)
            Dim vlTotalMedio As Double = FormatNumber(vlUnitMedio) * qtdItensMontagem
            Dim difTotal As Double = FormatNumber(vlTotalO - vlTotalMedio)
            Dim vlTotalUnitMedio As Decimal = 0
            ' Distinct values of the "grupo" column set the order in which groups are handled.
            ' Each list line matches at most one group through its Titulo.
            Dim tt = From dr In cadastro.Produtos.DtProdutosMontagem Select New With {.[string] = dr.Item("grupo")}
            Dim grupos = tt.Select(Function(dr) dr.string).Distinct
            Dim qtdValorUnitario As Decimal = 0
            Dim qtdValorTotal As Decimal = 0
            Dim qtdDiferencaValoresP As Decimal = 0
            Dim acrescimosDescontosUnitarios As New List(Of cls_lancamento_itens)
            ' vlTotalO is rebuilt from the base unit price times qtdBaseProduto, minus the base
            ' discount. This replaces the Total read above. For example, 30 × 1 − 0 gives 30.
            vlTotalO = utilitarios.FormataMoedaBrasil(vlUnitarioO * qtdBaseProduto, True, 2)
            vlTotalO = utilitarios.FormataMoedaBrasil(vlTotalO - vlDescO, True, 2)
            ' Share per selected item. For example, 30 / 3 gives 10.00 per line.
            vlTotalUnitMedio = utilitarios.FormataMoedaBrasil(vlTotalO / Convert.ToDouble(qtdItensDesconto), True, 2)
            For Each grupo As String In grupos
                For indlct As Integer = 0 To vendasFuncoes.LancamentoDados.ListagemLancamento.Count - 1
                    ' Only lines with positive total, quantity and price in the MONTAGEM sector
                    ' get a share. Lines already zeroed are left out.
                    If vendasFuncoes.LancamentoDados.ListagemLancamento(indlct).Total > 0 And vendasFuncoes.LancamentoDados.ListagemLancamento(indlct).Titulo = grupo And
                        vendasFuncoes.LancamentoDados.ListagemLancamento(indlct).SetorLancamento = "MONTAGEM" And vendasFuncoes.LancamentoDados.ListagemLancamento(indlct).Quantidade > 0 And
                        vendasFuncoes.LancamentoDados.ListagemLancamento(indlct).PrecoVenda > 0 Then
                        ' The line's share is turned into a unit price. For example, a share of 10
                        ' with Quantidade 2 gives a PrecoVenda of 5, and 5 × 2 = 10 is added to
                        ' the running sum.
                        qtdValorUnitario = utilitarios.FormataMoedaBrasil(Convert.ToDouble(vlTotalUnitMedio) / vendasFuncoes.LancamentoDados.ListagemLancamento(indlct).Quantidade, True, 2)
                        vendasFuncoes.LancamentoDados.ListagemLancamento(indlct).PrecoVenda = qtdValorUnitario
                        qtdValorTotal += utilitarios.FormataMoedaBrasil(qtdValorUnitario * vendasFuncoes.LancamentoDados.ListagemLancamento(indlct).Quantidade, True, 2)
                    End If
                    ' Zeroing the base line clears the value now carried by the parts. Because its
                    ' price becomes 0, ProcuraItemDeMontagem no longer matches it, so FindLast
                    ' below picks a part line. "-1" is numeric, so before zeroing it would have
                    ' matched. This runs once per group, and after the first pass the line is
                    ' already zero.
                    If vendasFuncoes.LancamentoDados.ListagemLancamento(indlct).Titulo = "-1" And vendasFuncoes.LancamentoDados.ListagemLancamento(indlct).SetorLancamento = "BASE" Then
                        vendasFuncoes.LancamentoDados.ListagemLancamento(indlct).PrecoVenda = 0
                        vendasFuncoes.LancamentoDados.ListagemLancamento(indlct).Desconto = 0
                        vendasFuncoes.LancamentoDados.ListagemLancamento(indlct).SubTotal = 0
                        vendasFuncoes.LancamentoDados.ListagemLancamento(indlct).Acrescimo = 0
                        vendasFuncoes.LancamentoDados.ListagemLancamento(indlct).Total = 0
                    End If
                Next
            Next
            ' Handles the rounding remainder. For example, a total of 10 split into three shares
            ' of 3.33 sums to 9.99. The 0.01 shortfall is divided by the last matching line's
            ' quantity and added to its unit price; an excess is subtracted instead.
            If Convert.ToDouble(qtdValorTotal) <> vlTotalO Then
                If vlTotalO > Convert.ToDouble(qtdValorTotal) Then
                    qtdDiferencaValoresP = utilitarios.FormataMoedaBrasil(vlTotalO - Convert.ToDouble(qtdValorTotal), True, 2)
                    ' FindLast takes the last line in list order with a numeric Titulo and a
                    ' positive price. If none exists, lancto is Nothing and the resulting
                    ' exception is logged by the Catch.
                    lancto = vendasFuncoes.LancamentoDados.ListagemLancamento.FindLast(AddressOf ProcuraItemDeMontagem)
                    qtdDiferencaValoresP = utilitarios.FormataMoedaBrasil(Convert.ToDouble(qtdDiferencaValoresP) / lancto.Quantidade, True, 2)
                    lancto.PrecoVenda += Convert.ToDouble(qtdDiferencaValoresP)
                Else
                    qtdDiferencaValoresP = utilitarios.FormataMoedaBrasil(Convert.ToDouble(qtdValorTotal) - vlTotalO, True, 2)
                    lancto = vendasFuncoes.LancamentoDados.ListagemLancamento.FindLast(AddressOf ProcuraItemDeMontagem)
                    qtdDiferencaValoresP = utilitarios.FormataMoedaBrasil(Convert.ToDouble(qtdDiferencaValoresP) / lancto.Quantidade, True, 2)
                    lancto.PrecoVenda -= Convert.ToDouble(qtdDiferencaValoresP)
                End If
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub
    ''' <summary>
    ''' Matches lines whose Titulo parses as a number and whose price is positive. This includes the
    ''' "-1" base line while it still has a price.
    ''' </summary>
    Private Function ProcuraItemDeMontagem(item As cls_lancamento_itens) As Boolean
        If IsNumeric(item.Titulo) Then
            If item.PrecoVenda > 0 Then
                Return True
            End If
        End If
        Return False
    End Function
    ''' <summary>
    ''' Cancels the special-product entry only for a positive number, passing a fixed reason text.
    ''' </summary>
    Public Sub CancelaOperacao(numeroPizza As Double)
        Try
            If numeroPizza > 0 Then
                vendasFuncoes.CancelaLancamentoProdutoEspecial(numeroPizza, "ERROR NO LANÇAMENTO DOS ITENS")
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub
    Public Sub CarregaObservacao()
        Try
            ' Both forms are created on first use and reused afterwards, so later calls reach the
            ' same instances.
            If IsNothing(form_pizza_adicionais_touch) Then form_pizza_adicionais_touch = New frm_pizza_adicionais_touch
            If IsNothing(form_combo_montagem_touch) Then form_combo_montagem_touch = New frm_combo_montagem
            If tvProdutos.RowCount > 0 Then
                ' With no focused row, nothing is sent to either form.
                Dim dr As DataRow = tvProdutos.GetFocusedDataRow
                If IsNothing(dr) Then Exit Sub
                form_combo_montagem_touch.IncluiFormObs(dr("codigo").ToString) 'insere a obs do produto selecionado
                form_pizza_adicionais_touch.IncluiFormObservacao(dr("codigo").ToString)
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' An empty field resets the entry area. A numeric field is looked up directly. Any other text
    ''' is treated as a name search in the search dialog.
    ''' </summary>
    Public Sub PesquisaProduto()
        Try
            If Trim(txtCodigo.txt.Text) = "" Then
                NovaConsultaProduto(True, True)
            Else
                If IsNumeric(txtCodigo.txt.Text) Then
                    ConsultaProduto(txtCodigo.txt.Text)
                Else
                    If Trim(txtCodigo.txt.Text) = "" Then
                        ConsultaProduto(0)
                    Else
                        If IsNothing(form_procura_produtos) Then form_procura_produtos = New frm_pesquisa_produtos
                        ' Accents are stripped and the text is trimmed before it is handed to the
                        ' dialog as its search term.
                        txtCodigo.txt.Text = Trim(utilitarios.RemoveAcentuacao(txtCodigo.txt.Text, False, True, 0L, False, False, False, False, False))
                        form_procura_produtos.teclandoManual = True
                        form_procura_produtos.gwTxtPesquisa.txt.Text = txtCodigo.txt.Text
                        ' The field is cleared before the dialog opens. It is filled again only
                        ' when the dialog returns a code greater than 0, so a cancelled search
                        ' leaves it empty.
                        txtCodigo.txt.Text = ""
                        form_procura_produtos.ShowDialog()
                        If form_procura_produtos.codigoSelecionado > 0 Then
                            txtCodigo.txt.Text = form_procura_produtos.codigoSelecionado
                            If ConsultaProduto(form_procura_produtos.codigoSelecionado) Then
                            End If
                        End If
                    End If

                End If
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' Refills the observation combo from the observation group of the product whose code is typed.
    ''' The list is cleared first, so a non-numeric code, an unknown product or a product without a
    ''' group leaves it empty.
    ''' </summary>
    Public Sub CarregaObservacaoCadastrada()
        Try

            Dim dtCarregaObs As New DataTable
            cboObservacao.cbo.Properties.Items.Clear()
            cadastro.Produtos.Observacao.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            If IsNumeric(txtCodigo.txt.Text) Then
                cadastro.Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
                cadastro.Produtos.DadosGerais.CodigoProduto = txtCodigo.txt.Text
                If cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.Padrao, True, True, False, False, "", False) Then
                    If Not cadastro.Produtos.DadosGerais.grupoObservacao = "" Then
                        cadastro.Produtos.Observacao.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
                        cadastro.Produtos.Observacao.Titulo = cadastro.Produtos.DadosGerais.grupoObservacao
                        dtCarregaObs = cadastro.Produtos.Observacao.CarregaObservacaoPeloTitulo()
                        If dtCarregaObs.Rows.Count > 0 Then
                            For i As Integer = 0 To dtCarregaObs.Rows.Count - 1
                                cboObservacao.cbo.Properties.Items.Add(dtCarregaObs.Rows(i).Item("obs"))
                            Next
                        End If
                    Else
                        cboObservacao.cbo.Properties.Items.Clear()
                    End If
                End If
            End If
            ' The combo text is blanked in every path that reaches this line, so no earlier
            ' observation stays selected.
            cboObservacao.cbo.Text = ""
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' Resets quantity, description, unit and price ("0,00" in Brazilian format). Clearing the code
    ''' and focusing it are optional.
    ''' </summary>
    Public Sub NovaConsultaProduto(Optional habilitarFocusCodigo As Boolean = True, Optional limparCodigo As Boolean = True)
        Try
            If limparCodigo Then
                txtCodigo.txt.Text = ""
            End If
            txtQtd.Enabled = True
            cboObservacao.cbo.Text = ""
            lblDescricao.Text = ""
            lblUnidade.Text = ""
            lblPrecoVenda.Text = "0,00"
            txtQtd.txt.Text = ""
            If habilitarFocusCodigo Then
                txtCodigo.Focus()
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' Records the typed code as a combo item. The checks run in this order: numeric code, belongs
    ''' to the main product's assembly, additional limit, form validation, product lookup. The item
    ''' is then classified, recorded, given its observation and checked against the order.
    ''' </summary>
    Public Sub GravaProdutoTeclado()
        Try
            Dim obrigatorio As Boolean = False
            Dim posInicial As Integer = 1

            ' A non-numeric code is taken as a request to finish, not as an item.
            If Not IsNumeric(txtCodigo.txt.Text) Then
                PreFinalizacao()
                Exit Sub
            End If
            ' The main product's code is loaded before the membership check and replaced by the
            ' typed code before the product lookup below.
            cadastro.Produtos.DadosGerais.CodigoProduto = codigoProdutoPrincipal
            If Not cadastro.Produtos.EhItemDoGrupoMontagem(txtCodigo.txt.Text) Then
                MsgBox("Este item está fora desse grupo de montagem!", MsgBoxStyle.Critical, "Cydarel")
                txtCodigo.txt.Focus()
                Exit Sub
            End If
            Dim qtdMaximaAdicional As Integer = cadastro.Produtos.ObterQtdMaximaAdicional(txtCodigo.txt.Text, grupoAdicional)
            If qtdMaximaAdicional > 0 Then
                ' Additionals are counted by "Ad:" in the description across the whole order.
                ' Entry is refused once that count reaches the limit.
                Dim qtdAdicionaisLancados = vendasFuncoes.LancamentoDados.ListagemLancamento.FindAll(Function(i) i.Descricao.Contains("Ad:"))
                ' For example, with a limit of 2 and two lines already containing "Ad:", a third
                ' additional is refused.
                If qtdAdicionaisLancados.Count >= qtdMaximaAdicional Then
                    MsgBox("Quantidade máxima de ítens atingida! São permitidas apenas " & qtdMaximaAdicional & " opções.", vbCritical, "Cydarel")
                    Exit Sub
                End If
            End If
            If Not ValidaProdutoLancamentoTeclado() Then Exit Sub
            cadastro.Produtos.DadosGerais.CodigoProduto = txtCodigo.txt.Text
            If Not cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.Padrao, True, True, False, False, "", False) Then
                MessageBox.Show("Produto inválido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtCodigo.Focus()
                Exit Sub
            End If
            vendasFuncoes.LancamentoDados.CodigoProduto = txtCodigo.txt.Text
            If Not IsNumeric(txtQtd.txt.Text) Then
                ' A missing or non-numeric quantity defaults to qtdBaseProduto.
                txtQtd.txt.Text = qtdBaseProduto
            End If
            ' Assembly membership is tested first, then mandatory, then additional. Assembly items
            ' are recorded at their category's position, and that position later positions the
            ' assembly form.
            If cadastro.Produtos.VerificarItemVinculadoAoComboMontagem(txtCodigo.txt.Text, grupoMontagem) Then
                posInicial = cadastro.Produtos.ObterPosicaoCategoriaDoItemNoCombo(grupoMontagem,
                                                                                  cadastro.Produtos.ObterCategoriaDoItemNoCombo(txtCodigo.txt.Text, grupoMontagem))
                GravaItemLancamentoCombo("MONTAGEM", posInicial, txtQtd.txt.Text)
            ElseIf cadastro.Produtos.VerificaItemObrigatorioVinculado(txtCodigo.txt.Text, grupoObrigatorio) Then
                GravaItemLancamentoCombo("OBRIGATORIO", cadastro.Produtos.ObterTituloGrupoObrigatorio(txtCodigo.txt.Text, grupoObrigatorio), 0)
            ElseIf cadastro.Produtos.VerificaItemAdcionalVinculado(txtCodigo.txt.Text, grupoAdicional) Then
                GravaItemLancamentoCombo("ADICIONAL", "", 0)
            Else
                ' When the combo has no additional group, an item in none of the groups is still
                ' recorded as an additional. Otherwise it is rejected.
                If grupoAdicional = "" Then
                    GravaItemLancamentoCombo("ADICIONAL", "", 0)
                Else
                    MessageBox.Show("Item não vinculado para a montagem!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            End If
            If Not cboObservacao.cbo.Text = "" Then
                GravaObservacao(cboObservacao.cbo.Text, txtCodigo.txt.Text)
            End If
            ' If the order check fails, the last list line is removed. This relies on the item
            ' just recorded being at the end of the list.
            If Not FinalizaPedido(True, True) Then vendasFuncoes.LancamentoDados.ListagemLancamento.Remove(vendasFuncoes.LancamentoDados.ListagemLancamento(vendasFuncoes.LancamentoDados.ListagemLancamento.Count - 1))
            CarregaProdutosLancados()
            If IsNothing(form_combo_montagem_touch) Then form_combo_montagem_touch = New frm_combo_montagem
            form_combo_montagem_touch.posicaoMontagem = posInicial
            form_combo_montagem_touch.CarregaProdutosMontagem()
            NovaConsultaProduto(True, True)

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' Appends the observation to the first list line whose product code matches the focused grid
    ''' row. A space separates it from any text already there.
    ''' </summary>
    Public Sub GravaObservacao(obsSelecionada As String, Optional ByVal codigoProdutoObs As Long = 0)
        Try

            If vendasFuncoes.LancamentoDados.ListagemLancamento.Count > 0 Then
                If codigoProdutoObs > 0 Then
                    For a As Integer = 0 To tvProdutos.RowCount - 1
                        ' When a code is given, the grid row with that code is focused first, so
                        ' the observation goes to that product. The first matching row wins.
                        If CInt(tvProdutos.GetRowCellValue(a, "codigo").ToString) = codigoProdutoObs Then
                            tvProdutos.FocusedRowHandle = a
                            Exit For
                        End If
                    Next
                End If
                Dim dr As DataRow = tvProdutos.GetFocusedDataRow
                If IsNothing(dr) Then Exit Sub
                For a As Integer = 0 To vendasFuncoes.LancamentoDados.ListagemLancamento.Count - 1
                    If vendasFuncoes.LancamentoDados.ListagemLancamento(a).CodigoProduto = dr("codigo").ToString Then
                        If vendasFuncoes.LancamentoDados.ListagemLancamento(a).Observacao = "" Then
                            vendasFuncoes.LancamentoDados.ListagemLancamento(a).Observacao = obsSelecionada
                        Else
                            vendasFuncoes.LancamentoDados.ListagemLancamento(a).Observacao += " " & obsSelecionada
                        End If
                        Exit For
                    End If
                Next
            End If
            ' The grid is reloaded even when the list is empty, but not when no row is focused.
            Call CarregaProdutosLancados()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
End Class
