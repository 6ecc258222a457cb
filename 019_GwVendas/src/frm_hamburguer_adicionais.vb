' Lets the operator add extra products and observations to the burger being built in the shared
' hamburger launch form. Each time the form becomes visible it rebuilds two tile lists: the
' additional products, and the observations of the main product's subgroup. Clicking a product
' tile records that product as an "ADICIONAL" item through the launch form. Clicking an
' observation tile, or typing text in the observation dialog, sends the text to the launch form. A
' button clears the product's observation.
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors

Public Class frm_hamburguer_adicionais

    ''' <summary>
    ''' Reset to 0 on every product reload, then set to the code of the first additional-product
    ''' row; 0 means the table had no rows.
    ''' </summary>
    Dim codigoProdutoSelecionado As Double = 0

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If IsNothing(form_hamburguer_lancamento) Then
            ' The shared launch form is created here if missing, because loading observations and
            ' recording items both dereference it.
            form_hamburguer_lancamento = New frm_hamburguer_lancamento
        End If

    End Sub

    ''' <summary>
    ''' Clears the form, then fills the product tiles, then the observation tiles.
    ''' </summary>
    Public Sub NovoFormLoad()
        Try

            LimpaForm()

            CarregaProdutosTile()

            CarregaObsTile()

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    Sub CarregaProdutosTile()
        Try
            Me.tcProdutos.Groups.Clear()

            codigoProdutoSelecionado = 0

            tcProdutos.ItemSize = 60
            tcProdutos.Orientation = System.Windows.Forms.Orientation.Vertical
            tcProdutos.AllowDrop = False
            tcProdutos.AllowDrag = False

            ' One vertical group holds every tile; the index returned by Add is used to fetch that
            ' group back.
            Dim indexGrupo As Integer = tcProdutos.Groups.Add(New TileBarGroup)

            Dim grupo As TileGroup = tcProdutos.Groups(indexGrupo)

            If Not IsNothing(cadastro.Produtos.DtProdutosAdicionais) Then
                For linha As Integer = 0 To cadastro.Produtos.DtProdutosAdicionais.Rows.Count - 1

                    If codigoProdutoSelecionado = 0 Then
                        codigoProdutoSelecionado = cadastro.Produtos.DtProdutosAdicionais.Rows(linha).Item("codigo")
                    End If

                    ' The caption is the description and, after a line break, the sale price
                    ' formatted as Brazilian currency. The product code becomes the tile's tag,
                    ' which the click handler reads back.
                    funcoesLocais.TileAdicionaGrupoItem(cadastro.Produtos.DtProdutosAdicionais.Rows(linha).Item("descricao") &
                                    "<br>R$ " & utilitarios.FormataMoedaBrasil(cadastro.Produtos.DtProdutosAdicionais.Rows(linha).Item("valor_venda"), True, 2),
                                    cadastro.Produtos.DtProdutosAdicionais.Rows(linha).Item("codigo"), Nothing,
                                    grupo, linha, SetorTileEvento.PRODUTOS,
                                    cadastro.Produtos.DtProdutosAdicionais.Rows(linha).Item("cor_fundo"), cadastro.Produtos.DtProdutosAdicionais.Rows(linha).Item("cor_fonte"),
                                    DevExpress.XtraEditors.TileItemSize.Wide, Nothing, Nothing, Nothing,
                                    DevExpress.XtraEditors.TileItemContentAlignment.TopLeft, 0,
                                    DevExpress.XtraEditors.TileItemContentAlignment.BottomLeft, 0,
                                    DevExpress.Utils.HorzAlignment.Default)

                    ' The handler is attached by position, so item number linha must be the tile
                    ' just added to this freshly created group. Old tiles and their handlers go
                    ' away with Groups.Clear, so handlers do not pile up across reloads.
                    AddHandler grupo.Items.Item(linha).ItemClick, AddressOf eventoSubGrupo

                Next
            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    Sub CarregaObsTile()
        Try
            Me.tcObs.Groups.Clear()

            Dim dtGrupos As DataTable = New DataTable

            tcObs.ItemSize = 60
            tcObs.Orientation = System.Windows.Forms.Orientation.Vertical
            tcObs.AllowDrop = False
            tcObs.AllowDrag = False

            Dim indexGrupo As Integer = tcObs.Groups.Add(New TileBarGroup)

            Dim grupo As TileGroup = tcObs.Groups(indexGrupo)

            ' The store id and the main product's code are set on the shared product object before
            ' the lookup below runs.
            cadastro.Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            cadastro.Produtos.DadosGerais.CodigoProduto = form_hamburguer_lancamento.codigoProdutoPrincipal

            ' CARREGA SOMENTE AS OBSERVAÇÕES DO PRODUTO
            If form_hamburguer_lancamento.codigoProdutoPrincipal > 0 Then
                If cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.LOCAL, True, True, False, False, "", False) Then
                    cadastro.Produtos.Observacao.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
                    ' Observations are chosen by the subgroup of the product just found, not by
                    ' the product itself.
                    cadastro.Produtos.Observacao.CarregaObservacaoPeloSubGrupo(cadastro.Produtos.DadosGerais.SubGrupo)
                End If
            End If

            If Not IsNothing(cadastro.Produtos.Observacao.DtPesquisaObs) Then
                For linha As Integer = 0 To cadastro.Produtos.Observacao.DtPesquisaObs.Rows.Count - 1

                    ' The observation text is both the caption and the tag, so a click passes the
                    ' text itself to GravaObservacao.
                    funcoesLocais.TileAdicionaGrupoItem(cadastro.Produtos.Observacao.DtPesquisaObs.Rows(linha).Item("obs"),
                                    cadastro.Produtos.Observacao.DtPesquisaObs.Rows(linha).Item("obs"), Nothing,
                                    grupo, linha, SetorTileEvento.PRODUTOS,
                                    "", "",
                                    DevExpress.XtraEditors.TileItemSize.Wide, Nothing, Nothing, Nothing,
                                    DevExpress.XtraEditors.TileItemContentAlignment.TopLeft, 0,
                                    DevExpress.XtraEditors.TileItemContentAlignment.BottomLeft, 0,
                                    DevExpress.Utils.HorzAlignment.Default)

                    AddHandler grupo.Items.Item(linha).ItemClick, AddressOf eventoObs

                Next
            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Sub LimpaForm()
        Try

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    Sub GravaItemMontagem(ByVal codigoItem As Double)
        Try
            ' The code is stored in the shared launch data before the launch form records the item
            ' as "ADICIONAL".
            vendasFuncoes.LancamentoDados.CodigoProduto = codigoItem
            form_hamburguer_lancamento.GravaItemLancamentoHamburguer("ADICIONAL", "")
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Sub GravaObservacao(ByVal obsSelecionada As String)
        Try
            ' Forwards the chosen text to the launch form, with 0 as its second argument.
            form_hamburguer_lancamento.GravaObservacao(obsSelecionada, 0)
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Sub ZeraObservacao()
        Try
            form_hamburguer_lancamento.ZeraObservacaoProduto()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Sub AbreFormularioObs()
        Try

            If IsNothing(form_observacao) Then
                form_observacao = New frm_observacao
            End If

            ' Cleared before the dialog opens, so closing it without typing leaves an empty string
            ' and nothing is recorded.
            form_observacao.observacaoInformada = ""

            form_observacao.ShowDialog()

            If form_observacao.observacaoInformada <> "" Then
                GravaObservacao(form_observacao.observacaoInformada)
            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' Handles this form's VisibleChanged. Tiles reload only when the form is shown, not when it is
    ''' hidden.
    ''' </summary>
    Private Sub frm_pizza_montagem_touch_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Me.Visible Then
            NovoFormLoad()
        End If
    End Sub

    Private Sub eventoSubGrupo(sender As Object, e As TileItemEventArgs)
        Try
            ' The tag holds the product code set in CarregaProdutosTile and is converted
            ' implicitly to Double; any failure is shown in a message box.
            GravaItemMontagem(e.Item.Tag)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
        End Try
    End Sub

    Private Sub eventoObs(sender As Object, e As TileItemEventArgs)
        Try
            GravaObservacao(e.Item.Tag)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
        End Try
    End Sub

    Private Sub btnEditaObs_Click(sender As Object, e As EventArgs) Handles btnEditaObs.Click
        ' Despite its name, this button clears the product's observation through the launch form.
        ZeraObservacao()
    End Sub

    Private Sub btnNovaObs_Click(sender As Object, e As EventArgs) Handles btnNovaObs.Click
        AbreFormularioObs()
    End Sub
End Class
