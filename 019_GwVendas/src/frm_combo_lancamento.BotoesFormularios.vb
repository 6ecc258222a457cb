' Part of the combo entry form that colours the side menu's status tiles by how complete the combo
' is, removes an item from the entered list, and opens product search to choose the combo or add
' to it. VerificaStatusBotoes reads the assembly and mandatory tables in cadastro.Produtos and
' compares them with vendasFuncoes.LancamentoDados.ListagemLancamento, the shared list of entered
' items. ExcluiItemGrid and AbreFormProcuraProdutos change that list and the tables, then reload
' the dependent views. Every method catches its own exceptions and hands them to
' funcoesLocais.GravaErroGeral instead of letting them escape.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraEditors.ModifierKeys
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.ButtonsPanelControl
Imports CytaRio
Imports GwUtil
Imports GwCadastro
Imports TorvaBex
Imports GwEnum
Imports System.Drawing.Drawing2D
Imports DevExpress.XtraEditors
Partial Public Class frm_combo_lancamento
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Botões"
    ''' <summary>
    ''' Each call first resets the first three tiles to their unselected images, then re-derives
    ''' every tile's image and colour from the current data, so it can be called after any change.
    ''' Group 3 uses the combined result of groups 0 and 1.
    ''' </summary>
    Public Sub VerificaStatusBotoes()
        Try
            Dim montagemCompleta As Boolean = False
            Dim obrigatorioCompleto As Boolean = False
            Dim qtdReq As Integer = 0
            Dim tituloMontagem As String = ""
            Dim qtdReqFeito As Integer = 0
            Dim itemAtual As New cls_lancamento_itens
            Dim qtdMontagem As Integer = 0
            Dim qtdMontagemFeito As Integer = 0
            Dim qtdMaximaPermitida As Double = 0.0
            Dim perteceCombo As Boolean = False
            Dim qtdMaximaSecao As Double = 0.0
            Dim qtdItensAdicionados As Double = 0.0
            Dim qtdItensPedido As Integer = 0
            Dim qtdMinimaSecao As Double = 0.0
            Dim statusInicio As Boolean = True
            Dim statusObrigatorio As Boolean = True
            Dim existeAdicional As Boolean = False

            tbMenu.Groups(0).Items(0).Image = My.Resources.carrinhoDeselecionado30x30Branco
            tbMenu.Groups(1).Items(0).Image = My.Resources.obrigatorioDeSelecionadoBranco30x30
            tbMenu.Groups(2).Items(0).Image = My.Resources.maisDeSelecionadoBranco30x30

            'Seção Montagem
            'Determina qual o máximo de itens deve ser adicionado de cada secao 
            If cadastro.Produtos.DtProdutosMontagem.Rows.Count > 0 Then


                ' Walks each distinct grupo value once, even when several montagem rows share it.
                For Each grupoAtual As String In (From d As DataRow In cadastro.Produtos.DtProdutosMontagem.AsEnumerable() Select dr = New With {.[string] = d("grupo")} Select dr.[string] Distinct)

                    ' The section maximum is taken from the first row of the group only, so rows
                    ' of one group are expected to carry the same qtdMaxima.
                    For m As Integer = 0 To cadastro.Produtos.DtProdutosMontagem.Rows.Count - 1
                        If cadastro.Produtos.DtProdutosMontagem.Rows(m)("grupo") = grupoAtual Then
                            qtdMaximaSecao = cadastro.Produtos.DtProdutosMontagem.Rows(m)("qtdMaxima")
                            Exit For
                        End If
                    Next
                    'conjunto de itens da Montagem no carrinho de Compra
                    qtdMaximaSecao = qtdMaximaSecao * qtdBaseProduto
                    ' Sums the quantities of every entered item whose Titulo equals the group
                    ' name.
                    For i As Integer = 0 To vendasFuncoes.LancamentoDados.ListagemLancamento.Count - 1
                        If vendasFuncoes.LancamentoDados.ListagemLancamento(i).Titulo = grupoAtual Then

                            qtdItensAdicionados = qtdItensAdicionados + vendasFuncoes.LancamentoDados.ListagemLancamento(i).Quantidade
                            If vendasFuncoes.LancamentoDados.ListagemLancamento(i).PrecoVenda > 0 And vendasFuncoes.LancamentoDados.ListagemLancamento(i).Quantidade > 0 Then
                                qtdItensPedido = qtdItensPedido + 1
                            End If

                        End If
                    Next

                    ' The match must be exact: with a target of 6, either 5 or 7 entered units
                    ' leaves the tile gray. An empty montagem table leaves statusInicio True.
                    If qtdMaximaSecao <> qtdItensAdicionados Then
                        statusInicio = False
                    End If

                    ' Both counters are cleared so the next group starts from zero.
                    qtdItensAdicionados = 0
                    qtdMaximaSecao = 0
                Next


            End If


            If statusInicio = True Then
                tbMenu.Groups(0).Items(0).Image = My.Resources.carrinhoCompraSelecionado30x30Branco
                tbMenu.Groups(0).Items(0).AppearanceItem.Normal.BackColor = Color.FromArgb(83, 155, 51)
                tbMenu.Groups(0).Items(0).AppearanceItem.Selected.BackColor = Color.FromArgb(83, 155, 51)
            Else
                tbMenu.Groups(0).Items(0).AppearanceItem.Normal.BackColor = Color.LightGray
                tbMenu.Groups(0).Items(0).AppearanceItem.Selected.BackColor = Color.Gray
            End If

            'Seção Obrigatórios
            qtdItensAdicionados = 0.0
            qtdMaximaSecao = 0.0
            qtdItensPedido = 0
            qtdReq = 0
            qtdReqFeito = 0
            'Determina qual o máximo de itens deve ser adicionado de cada secao 
            If Not IsNothing(cadastro.Produtos.DtProdutosObrigatorios) Then
                If cadastro.Produtos.DtProdutosObrigatorios.Rows.Count > 0 Then


                    ' Each distinct titulo counts once in qtdReq and at most once in qtdReqFeito,
                    ' however many entered items share that title.
                    For Each tituloAtual As String In (From d As DataRow In cadastro.Produtos.DtProdutosObrigatorios.AsEnumerable() Select dr = New With {.[string] = d("titulo")} Select dr.[string] Distinct)

                        ' conjunto de itens da Montagemem carrinho de Compra
                        For i As Integer = 0 To vendasFuncoes.LancamentoDados.ListagemLancamento.Count - 1
                            If vendasFuncoes.LancamentoDados.ListagemLancamento(i).Titulo = tituloAtual Then
                                qtdReqFeito = qtdReqFeito + 1
                                ' Exit For stops at the first match, so duplicates of one title do
                                ' not inflate qtdReqFeito.
                                Exit For
                            End If
                        Next
                        qtdReq = qtdReq + 1
                    Next

                    ' E.g. three required titles with only two found gives 3 against 2 and turns
                    ' the tile gray. A missing or empty table leaves statusObrigatorio True.
                    If qtdReq <> qtdReqFeito Then
                        statusObrigatorio = False
                    End If

                End If
            End If


            If statusObrigatorio = True Then
                tbMenu.Groups(1).Items(0).Image = My.Resources.obrigatorioSelecionadoBranco30x30
                tbMenu.Groups(1).Items(0).AppearanceItem.Normal.BackColor = Color.FromArgb(83, 155, 51)
                tbMenu.Groups(1).Items(0).AppearanceItem.Selected.BackColor = Color.FromArgb(83, 155, 51)
            Else
                tbMenu.Groups(1).Items(0).AppearanceItem.Normal.BackColor = Color.LightGray
                tbMenu.Groups(1).Items(0).AppearanceItem.Selected.BackColor = Color.Gray
            End If


            'Bloco para verificar se existe adicionais
            If vendasFuncoes.LancamentoDados.ListagemLancamento.Count > 0 Then
                For i As Integer = 0 To vendasFuncoes.LancamentoDados.ListagemLancamento.Count - 1
                    If vendasFuncoes.LancamentoDados.ListagemLancamento(i).SetorLancamento = "ADICIONAL" Then
                        existeAdicional = True
                        Exit For
                    End If
                Next
            End If

            ' Only the image depends on an ADICIONAL item being present; the orange background
            ' below is applied in both cases.
            If existeAdicional Then
                tbMenu.Groups(2).Items(0).Image = My.Resources.maisSelecionadoBranco30x30
            End If
            tbMenu.Groups(2).Items(0).AppearanceItem.Normal.BackColor = Color.FromArgb(250, 137, 0)
            tbMenu.Groups(2).Items(0).AppearanceItem.Selected.BackColor = Color.FromArgb(250, 137, 0)

            ' The last tile gets its active colour only when both the assembly and the mandatory
            ' checks passed.
            If statusInicio = True And statusObrigatorio = True Then
                tbMenu.Groups(3).Items(0).AppearanceItem.Normal.BackColor = Color.FromArgb(0, 153, 207)
                tbMenu.Groups(3).Items(0).AppearanceItem.Selected.BackColor = Color.FromArgb(0, 153, 207)
            Else
                tbMenu.Groups(3).Items(0).AppearanceItem.Normal.BackColor = Color.LightGray
                tbMenu.Groups(3).Items(0).AppearanceItem.Selected.BackColor = Color.LightGray
            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub
    ''' <summary>
    ''' A negative linhaGrid means "use the row that already has focus". Any other value moves the
    ''' focus there first, because the row is read through GetFocusedDataRow.
    ''' </summary>
    Public Sub ExcluiItemGrid(ByVal linhaGrid As Integer)

        Try
            ' The montagem form is created on demand so its product list can be reloaded after the
            ' removal.
            If IsNothing(form_combo_montagem_touch) Then
                form_combo_montagem_touch = New frm_combo_montagem
            End If

            If tvProdutos.RowCount > 0 Then
                If linhaGrid < 0 Then linhaGrid = tvProdutos.FocusedRowHandle
                tvProdutos.FocusedRowHandle = linhaGrid
                Dim dr As DataRow = tvProdutos.GetFocusedDataRow()
                Dim itemRemove As New cls_lancamento_itens
                If Not IsNothing(dr) Then
                    For i As Integer = 0 To vendasFuncoes.LancamentoDados.ListagemLancamento.Count - 1
                        If vendasFuncoes.LancamentoDados.ListagemLancamento(i).Titulo <> "-1" Then 'produto pode mudar dependendo do tamanho 
                            If vendasFuncoes.LancamentoDados.ListagemLancamento(i).Titulo <> "9999" Then 'pode ser removido  (Pizza)
                                ' An entry matches only when both the title and the product code
                                ' equal the grid row.
                                If vendasFuncoes.LancamentoDados.ListagemLancamento(i).Titulo = dr("titulo").ToString And vendasFuncoes.LancamentoDados.ListagemLancamento(i).CodigoProduto = dr("codigo").ToString Then
                                    itemRemove = vendasFuncoes.LancamentoDados.ListagemLancamento(i)
                                    ' Exit For follows right after Remove, so the index loop never
                                    ' continues over the shortened list, and only the first match
                                    ' is removed.
                                    vendasFuncoes.LancamentoDados.ListagemLancamento.Remove(itemRemove)
                                    For iMenu As Integer = 0 To cadastro.Produtos.DtProdutosMontagem.Rows.Count - 1
                                        If cadastro.Produtos.DtProdutosMontagem.Rows(iMenu)("grupo") = dr("titulo").ToString And cadastro.Produtos.DtProdutosMontagem.Rows(iMenu)("codigo") = dr("codigo").ToString Then
                                            ' Sets the matching montagem row's qtd back to 0 so
                                            ' the assembly screen no longer shows the item as
                                            ' chosen.
                                            cadastro.Produtos.DtProdutosMontagem.Rows(iMenu)("qtd") = 0
                                            Exit For
                                        End If
                                    Next
                                    form_combo_montagem_touch.CarregaProdutosMontagem()
                                    Exit For
                                End If
                            End If
                        End If
                    Next
                    ' Reloads the grid from the list, whether or not anything was removed.
                    CarregaProdutosLancados()
                End If
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

#End Region

#Region "Chamada  de formularios"
    ''' <summary>
    ''' The search form is created once and reused on later calls.
    ''' </summary>
    Public Sub AbreFormProcuraProdutos()
        Try

            If IsNothing(form_procura_produtos) Then
                form_procura_produtos = New frm_pesquisa_produtos

            End If

            ' Clearing the selection before ShowDialog means a search closed without a choice
            ' leaves 0 and nothing below runs.
            form_procura_produtos.codigoSelecionado = 0
            form_procura_produtos.ShowDialog()

            If form_procura_produtos.codigoSelecionado > 0 Then
                vendasFuncoes.LancamentoDados.CodigoProduto = form_procura_produtos.codigoSelecionado
                cadastro.Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
                cadastro.Produtos.DadosGerais.CodigoProduto = form_procura_produtos.codigoSelecionado
                ' The non-combo rejection applies only when the lookup returns True. If it fails,
                ' execution continues to the branch below.
                If cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.login, True, True, False, False, "", False) = True Then
                    If Not cadastro.Produtos.DadosGerais.Combo Then
                        MsgBox("Este item não esta configurado como combo,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                        Exit Sub
                    End If
                End If
                ' The first product chosen becomes the main combo product: the combo's special
                ' products are loaded and the form is rebuilt. Later choices are added as MONTAGEM
                ' entries with title "-1" and quantity qtdBaseProduto.
                If codigoProdutoPrincipal = 0 Then
                    codigoProdutoPrincipal = form_procura_produtos.codigoSelecionado
                    cadastro.Produtos.CarregaProdutosEspeciais(OpcaoProdutosEspeciais.Combo)
                    NovoFormLoad()
                Else
                    GravaItemLancamentoCombo("MONTAGEM", "-1", qtdBaseProduto)
                End If
            End If


        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try

    End Sub

#End Region

    Public Sub CancelaProdutoEspecial()
        Try
            ' Cancels the entry identified by idLancamentoEdicao, passing a fixed reason text.
            vendasFuncoes.CancelaLancamentoProdutoEspecial(idLancamentoEdicao, "ALTERAÇÃO DO COMBO")

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try

    End Sub

End Class
