' Builds the component list of a combo sale item, either for a new sale or by reloading a saved
' one. NovoFormLoad drives the flow: it calls CarregaProdutoEdicao when idLancamentoEdicao is
' positive, or else records the main product as the base item and reads its group settings. It
' then lists the recorded products and picks the manual-entry or touch layout. Both methods share
' the form-level values codigoProdutoPrincipal and qtdBaseProduto and set
' vendasFuncoes.LancamentoDados.CodigoProduto before each GravaItemLancamentoCombo call.
' Exceptions are logged through funcoesLocais.GravaErroGeral and not rethrown.
Partial Public Class frm_combo_lancamento
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Zero means a new sale and any positive value is the saved sale to reload, which is how
    ''' NovoFormLoad picks its path.
    ''' </summary>
    Public idLancamentoEdicao As Double = 0
    Public posicaoLancamento As Integer = 0
    ''' <summary>
    ''' These three group names are filled only on the new-sale path of NovoFormLoad, so in edit
    ''' mode they stay empty as far as this code goes.
    ''' </summary>
    Public grupoObrigatorio As String = ""
    Public grupoAdicional As String = ""
    Public grupoMontagem As String = ""


    Public Sub NovoFormLoad()

        Try

            '...configura título do formulário
            tituloForm.lblTituloBrancoSuperior.Text = "   Montagem"

            ' A quantity of zero is raised to 1, so a new base item is never recorded with zero
            ' units.
            If qtdBaseProduto = 0 Then qtdBaseProduto = 1

            ' Edit mode records every saved item, including the base, before the menu and frame
            ' forms are built.
            If idLancamentoEdicao > 0 Then
                CarregaProdutoEdicao()
            End If

            AdicionaMenuOperacoes()

            '...inclui formulários no frame
            IncluiFormulariosPagFrame()

            ' The idLancamentoEdicao = 0 test keeps a second base item from being recorded when
            ' editing, since CarregaProdutoEdicao already added it.
            If codigoProdutoPrincipal > 0 And idLancamentoEdicao = 0 Then
                vendasFuncoes.LancamentoDados.CodigoProduto = codigoProdutoPrincipal
                ' The new base item passes -1 as its group argument, while edit mode passes the
                ' saved titulo_especial.
                GravaItemLancamentoCombo("BASE", -1, qtdBaseProduto)
                cadastro.Produtos.DadosGerais.CodigoProduto = codigoProdutoPrincipal
                ' The lookup fills DadosGerais, so it must run before the three group fields are
                ' read on the lines after it.
                cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.VendasLocal, True, True, False, False, "", False)
                grupoMontagem = cadastro.Produtos.DadosGerais.GrupoMontagem
                grupoObrigatorio = cadastro.Produtos.DadosGerais.GrupoObrigatorio
                grupoAdicional = cadastro.Produtos.DadosGerais.GrupoAdicional
            End If

            '...carrega produtos
            CarregaProdutosLancados()

            ' Outside touch mode the code, quantity, note, description, unit and price fields are
            ' shown and the cursor goes to the code box. In touch mode they are hidden and no
            ' product query is started.
            If vendasFuncoes.Abertura.ETelaTouch = False Then
                lciCodigo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                lciQtd.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                lciObs.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                lciDescricao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                lciUnidade.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                lciPrecoVenda.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                '...inicia consulta produto
                NovaConsultaProduto(True, True)
                txtCodigo.txt.Select()
                txtCodigo.txt.Focus()
            Else
                lciCodigo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                lciQtd.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                lciObs.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                lciDescricao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                lciUnidade.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                lciPrecoVenda.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds a saved sale from four item sets in a fixed order: combo base, assembly, mandatory,
    ''' then additional. Each row is recorded through GravaItemLancamentoCombo with its kind label,
    ''' group title and saved quantity.
    ''' </summary>
    Public Sub CarregaProdutoEdicao()

        Try

            Dim ds As New DataTable

            '...carrega itens
            ds = vendasFuncoes.CarregaItensMontagem(idLancamentoEdicao, TorvaBex.SetorProdutoEspecial.Combos, TorvaBex.OpcaoTabelaProdutosVendidosEnum.GW_VENDAS)

            For i As Integer = 0 To ds.Rows.Count - 1

                ' The special combo products are loaded once, keyed by the first base row's code,
                ' before the assembly and mandatory loops search cadastro.Produtos tables.
                If i = 0 Then
                    cadastro.Produtos.DadosGerais.CodigoProduto = ds.Rows(i)("codigo_produto")
                    cadastro.Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
                    cadastro.Produtos.CarregaProdutosEspeciais(GwCadastro.OpcaoProdutosEspeciais.COMBO)
                End If

                ' Each base row overwrites these shared values, so after the loop they hold the
                ' last row's code and quantity.
                codigoProdutoPrincipal = ds.Rows(i)("codigo_produto")

                vendasFuncoes.LancamentoDados.CodigoProduto = ds.Rows(i)("codigo_produto")
                qtdBaseProduto = ds.Rows(i)("quantidade")
                GravaItemLancamentoCombo("BASE", ds.Rows(i)("titulo_especial"), qtdBaseProduto)

            Next

            ds = vendasFuncoes.CarregaItensMontagem(idLancamentoEdicao, TorvaBex.SetorProdutoEspecial.Montagem, TorvaBex.OpcaoTabelaProdutosVendidosEnum.GW_VENDAS)

            '...carrega itens comboMontagem
            For i As Integer = 0 To ds.Rows.Count - 1

                '...carrega produto
                vendasFuncoes.LancamentoDados.CodigoProduto = ds.Rows(i)("codigo_produto")
                ' qtdBaseProduto is reused as a per-item quantity, so it ends the method holding
                ' the quantity of the last item loaded.
                qtdBaseProduto = ds.Rows(i)("quantidade")

                '...Seta qtd da montagem, para prosseguir
                For g As Integer = 0 To cadastro.Produtos.DtProdutosMontagem.Rows.Count - 1
                    ' A row must match both code and group. Only the first match is marked. An
                    ' item with no matching row is still recorded.
                    If cadastro.Produtos.DtProdutosMontagem.Rows(g)("codigo") = ds.Rows(i)("codigo_produto") And cadastro.Produtos.DtProdutosMontagem.Rows(g)("grupo") = ds.Rows(i)("titulo_especial") Then
                        ' The table's qtd is set to 1 no matter the saved quantity. The saved
                        ' quantity goes only to GravaItemLancamentoCombo.
                        cadastro.Produtos.DtProdutosMontagem.Rows(g)("qtd") = 1
                        Exit For
                    End If
                Next

                GravaItemLancamentoCombo("MONTAGEM", ds.Rows(i)("titulo_especial"), qtdBaseProduto)

            Next

            '...carrega itens combo Obrigatório
            ds = vendasFuncoes.CarregaItensMontagem(idLancamentoEdicao, TorvaBex.SetorProdutoEspecial.Obrigatorio, TorvaBex.OpcaoTabelaProdutosVendidosEnum.GW_VENDAS)
            For i As Integer = 0 To ds.Rows.Count - 1

                '...carrega produto
                vendasFuncoes.LancamentoDados.CodigoProduto = ds.Rows(i)("codigo_produto")
                qtdBaseProduto = ds.Rows(i)("quantidade")

                '...Loop para ver se Produto esta no grupo
                For g As Integer = 0 To cadastro.Produtos.DtProdutosObrigatorios.Rows.Count - 1
                    ' Marks the first option whose title and code both match, so the saved choice
                    ' shows as checked.
                    If cadastro.Produtos.DtProdutosObrigatorios.Rows(g)("titulo") = ds.Rows(i)("titulo_especial") And cadastro.Produtos.DtProdutosObrigatorios.Rows(g)("codigo") = ds.Rows(i)("codigo_produto") Then
                        cadastro.Produtos.DtProdutosObrigatorios.Rows(g)("check") = 1
                        Exit For
                    End If
                Next

                GravaItemLancamentoCombo("OBRIGATORIO", ds.Rows(i)("titulo_especial"), qtdBaseProduto)

            Next

            '...carrega combo Adicional
            ds = vendasFuncoes.CarregaItensMontagem(idLancamentoEdicao, TorvaBex.SetorProdutoEspecial.ADICIONAL, TorvaBex.OpcaoTabelaProdutosVendidosEnum.GW_VENDAS)
            ' Additional items are recorded without marking any product table.
            For i As Integer = 0 To ds.Rows.Count - 1

                '...carrega produto
                vendasFuncoes.LancamentoDados.CodigoProduto = ds.Rows(i)("codigo_produto")
                qtdBaseProduto = ds.Rows(i)("quantidade")
                GravaItemLancamentoCombo("ADICIONAL", ds.Rows(i)("titulo_especial"), qtdBaseProduto)

            Next

        Catch ex As Exception
            ' Items recorded before a failure stay in place, so an error can leave a partly
            ' rebuilt sale.
            funcoesLocais.GravaErroGeral(ex, False)
        End Try

    End Sub

End Class
