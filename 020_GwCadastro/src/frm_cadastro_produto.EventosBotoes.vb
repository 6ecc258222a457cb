' Connects the product registration form's keys, grid events and buttons to routines such as
' Gravar, Excluir, Novo, Fechar, CarregaFotoProduto and AbreTelasPreCadastro, and copies the edit
' controls into the Produtos object in CarregaDadosProduto. CarregaDadosProduto rebuilds
' cadastro.Produtos for the given code, tries to load it from the server and may require
' VerificarCampos to pass. It then writes each control over the loaded values, except where the
' control is empty or its checkbox is Indeterminate, in which case the loaded value is kept. Arrow
' keys and mouse clicks in the grid call ObterDadosDaGridProdutos, and selection changes call
' SelecaoDeCampos. Option Compare Text makes the string comparisons here case-insensitive.
Option Compare Text

Imports GwEnum
Imports GwCadastro.Funcoes.frm_cadastro_produtoImagens
Imports GwFidelidadeDll

Partial Public Class frm_cadastro_produto
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True once every control has been copied into Produtos. Returns False when
    ''' VerificarCampos rejects the input or when any step throws; a thrown exception is logged
    ''' through GravaErroGeral.
    ''' </summary>
    Public Function CarregaDadosProduto(codigoProduto As Long) As Boolean
        Try
            'dados gerais
            cadastro.Produtos = New cls_produtos
            Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            Produtos.NomeOperadorLogado = NomeOperadorLogado
            Produtos.CodigoOperadorLogado = CodigoOperadorLogado
            Produtos.DadosGerais.CodigoProduto = codigoProduto
            ' Only when the search by code does not find the product on the server connection must
            ' VerificarCampos pass before going on. A product that is found skips this check here.
            If Not cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.SERVIDOR, True, False, False, True, "", False) Then
                If Not VerificarCampos() Then
                    Return False
                End If
            End If

            ' With a non-empty grid and at most one selected row, the object is built again,
            ' discarding what the search loaded, and validation is always required. Blank controls
            ' then fall back to the defaults of a fresh cls_produtos. With two or more rows
            ' selected, or an empty grid, the loaded values stay as the fallback, so blank
            ' controls leave the stored data unchanged.
            If grdViewProdutos.RowCount > 0 Then
                If grdViewProdutos.GetSelectedRows.Length <= 1 Then
                    cadastro.Produtos = New cls_produtos
                    Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
                    Produtos.NomeOperadorLogado = NomeOperadorLogado
                    Produtos.CodigoOperadorLogado = CodigoOperadorLogado
                    Produtos.DadosGerais.CodigoProduto = codigoProduto

                    If Not VerificarCampos() Then
                        Return False
                    End If
                End If
            End If

            'dados gerais
            Produtos.DadosGerais.Desativado = chkDesativado.Checked
            ' These four assignments have no empty-text fallback, so a blank control overwrites
            ' the stored value.
            Produtos.DadosGerais.HappyTitulo = cboHappyHour.Text

            Produtos.DadosGerais.EcommercePrecoVenda = txtEcommercePrecoVenda.Text
            Produtos.DadosGerais.EcommerceDescricao = txtEcommerceDescricao.Text
            Produtos.DadosGerais.EcommerceDescritivo = txtEcommerceDescritivo.Text


            ' The pattern from here on is that an empty control keeps the current value and any
            ' other text replaces it. IIf evaluates both branches, so RemoveAcentuacao runs even
            ' on an empty description; its result is then discarded.
            Produtos.DadosGerais.DescricaoProduto = IIf(txtDescricaoProduto.Text = "", Produtos.DadosGerais.DescricaoProduto, utilitarios.RemoveAcentuacao(txtDescricaoProduto.Text))
            ' Price has no accent removal because the text is assigned as typed. For example, an
            ' empty txtPrecoProduto keeps the loaded PrecoVenda, which is then used by the
            ' zero-price test below.
            Produtos.DadosGerais.PrecoVenda = IIf(txtPrecoProduto.Text = "", Produtos.DadosGerais.PrecoVenda, txtPrecoProduto.Text)
            Produtos.DadosGerais.CodigoDeReferencia = IIf(txtCodigoBarrasProduto.Text = "", Produtos.DadosGerais.CodigoDeReferencia, utilitarios.RemoveAcentuacao(txtCodigoBarrasProduto.Text))
            ' An empty preparation time keeps the current TempoPreparo in the same way.
            Produtos.DadosGerais.TempoPreparo = IIf(txtTempoDePreparo.Text = "", Produtos.DadosGerais.TempoPreparo, txtTempoDePreparo.Text)

            ' Group and subgroup come from text boxes, filled by AbreTelaSelecaoGrupoSubgrupo when
            ' btnGrupoSubgrupo is clicked, and follow the same empty-keeps rule.
            Produtos.DadosGerais.Grupo = IIf(txtGrupoProduto.Text = "", Produtos.DadosGerais.Grupo, txtGrupoProduto.Text)
            Produtos.DadosGerais.SubGrupo = IIf(txtSubgrupoProduto.Text = "", Produtos.DadosGerais.SubGrupo, txtSubgrupoProduto.Text)

            ' Combo boxes use their displayed Text, so an unselected combo with empty text leaves
            ' these fields unchanged.
            Produtos.DadosGerais.LocalImpressao = IIf(cmbSetorImpressao.Text = "", Produtos.DadosGerais.LocalImpressao, cmbSetorImpressao.Text)
            Produtos.DadosGerais.grupoObservacao = IIf(cmbGrupoObservacao.Text = "", Produtos.DadosGerais.grupoObservacao, cmbGrupoObservacao.Text)
            Produtos.DadosGerais.UnidadeVenda = IIf(cmbUnidadeDeVenda.Text = "", Produtos.DadosGerais.UnidadeVenda, cmbUnidadeDeVenda.Text)

            ' Tri-state checkboxes: Checked or Unchecked writes True or False, and Indeterminate
            ' keeps the current flag. For example, chkEstoque left Indeterminate leaves
            ' ProdutoDeEstoque as loaded.
            Produtos.DadosGerais.CobrarServico = IIf(chkCobrarServico.CheckState <> CheckState.Indeterminate, chkCobrarServico.Checked, Produtos.DadosGerais.CobrarServico)
            Produtos.DadosGerais.ProdutoEcommerce = IIf(chkEcommerce.CheckState <> CheckState.Indeterminate, chkEcommerce.Checked, Produtos.DadosGerais.ProdutoEcommerce)
            Produtos.DadosGerais.ProdutoDeServico = IIf(chkServico.CheckState <> CheckState.Indeterminate, chkServico.Checked, Produtos.DadosGerais.ProdutoDeServico)
            Produtos.DadosGerais.ProdutoDeProducao = IIf(chkProducao.CheckState <> CheckState.Indeterminate, chkProducao.Checked, Produtos.DadosGerais.ProdutoDeProducao)
            Produtos.DadosGerais.ProdutoDeEstoque = IIf(chkEstoque.CheckState <> CheckState.Indeterminate, chkEstoque.Checked, Produtos.DadosGerais.ProdutoDeEstoque)

            ' The test uses PrecoVenda after the assignment above. For example, with a price of 0,
            ' chkObservacao updates ObservacaoAtiva; with a price of 10, ObservacaoAtiva keeps its
            ' value whatever the box shows.
            If Produtos.DadosGerais.PrecoVenda = 0 Then 'os awkado verificam se o precoVenda é zero para poder permitir salvar a observacao
                Produtos.DadosGerais.ObservacaoAtiva = IIf(chkObservacao.CheckState <> CheckState.Indeterminate, chkObservacao.Checked,
                                                       Produtos.DadosGerais.ObservacaoAtiva)
            End If

            ' Pizza and combo both write GrupoMontagem from cmbMontagem without an empty-text
            ' fallback. If both boxes are determinate, the same text is written twice; if both are
            ' Indeterminate, GrupoMontagem is untouched.
            If chkPizza.CheckState <> CheckState.Indeterminate Then
                Produtos.DadosGerais.Pizza = chkPizza.Checked
                Produtos.DadosGerais.GrupoMontagem = cmbMontagem.Text
            End If

            If chkCombo.CheckState <> CheckState.Indeterminate Then
                Produtos.DadosGerais.Combo = chkCombo.Checked
                Produtos.DadosGerais.GrupoMontagem = cmbMontagem.Text
            End If

            ' Additional and mandatory groups keep their current value when the combo text is
            ' empty.
            Produtos.DadosGerais.GrupoAdicional = IIf(cmbAdicionais.Text = "", Produtos.DadosGerais.GrupoAdicional, cmbAdicionais.Text)
            Produtos.DadosGerais.GrupoObrigatorio = IIf(cmbObrigatorios.Text = "", Produtos.DadosGerais.GrupoObrigatorio, cmbObrigatorios.Text)

            ' The scale fields are written only when the scale checkbox is determinate, and then
            ' always, even when blank. An empty txtDiasVencimento becomes 0 rather than keeping
            ' the loaded value.
            If chkProdutoBalanca.CheckState <> CheckState.Indeterminate Then
                Produtos.DadosGerais.ProdutoBalanca = chkProdutoBalanca.Checked
                Produtos.DadosGerais.CodigoDepartamentoBalanca = utilitarios.RemoveAcentuacao(txtCodigoDepartamento.Text)
                Produtos.DadosGerais.DiasVencimentoProduto = IIf(txtDiasVencimento.Text = "", 0, txtDiasVencimento.Text)
                Produtos.DadosGerais.CodigoEtiquetaBalanca = utilitarios.RemoveAcentuacao(txtCodigoEtiqueta.Text)
                Produtos.DadosGerais.ReceitaInformacoesExtraBalanca = utilitarios.RemoveAcentuacao(memReceitaInfoExtra.Text)
            End If

            'dados fiscais
            Produtos.DadosFiscal.GrupoFiscalSatNfce = IIf(cmbGrupoFiscalNfceSat.Text = "", Produtos.DadosFiscal.GrupoFiscalSatNfce, cmbGrupoFiscalNfceSat.Text)
            Produtos.DadosFiscal.CfopVenda = IIf(cmbCfopNfceSat.Text = "", Produtos.DadosFiscal.CfopVenda, cmbCfopNfceSat.Text)
            Produtos.DadosFiscal.CodigoNcm = IIf(txtCodigoNcm.Text = "", Produtos.DadosFiscal.CodigoNcm, txtCodigoNcm.Text)
            Produtos.DadosFiscal.CodigoCest = IIf(cmbCodigoCest.Text = "", Produtos.DadosFiscal.CodigoCest, cmbCodigoCest.Text)
            Produtos.DadosFiscal.OrigemMercadoria = IIf(cmbOrigemDaMercadoria.Text = "", Produtos.DadosFiscal.OrigemMercadoria, cmbOrigemDaMercadoria.Text)
            ' TextoFiscal is always replaced after accent removal, so clearing the box clears the
            ' stored text.
            Produtos.DadosFiscal.TextoFiscal = utilitarios.RemoveAcentuacao(txtTextoFiscal.Text)
            Produtos.DadosFiscal.EcfTributo = IIf(cmbTributoEcf.Text = "", Produtos.DadosFiscal.EcfTributo, cmbTributoEcf.Text)
            Produtos.DadosFiscal.EcfAliquota = IIf(txtAliquotaEcf.Text = "", Produtos.DadosFiscal.EcfAliquota, txtAliquotaEcf.Text)
            Produtos.DadosFiscal.ecfIAT = IIf(cmbIatEcf.Text = "", Produtos.DadosFiscal.ecfIAT, cmbIatEcf.Text)
            Produtos.DadosFiscal.EcfIPTT = IIf(cmbIpttEcf.Text = "", Produtos.DadosFiscal.EcfIPTT, cmbIpttEcf.Text)

            ' The IPI fields that are free text go through RemoveAcentuacao. The CNPJ, quantity
            ' and combo-based fields are copied as typed.
            Produtos.DadosFiscal.IpiCodigoEnquadramentoLegal = IIf(txtCodigoEnquadramentoLegal.Text = "", Produtos.DadosFiscal.IpiCodigoEnquadramentoLegal, utilitarios.RemoveAcentuacao(txtCodigoEnquadramentoLegal.Text))
            Produtos.DadosFiscal.IpiCategoria = IIf(cmbCategoriaIpi.Text = "", Produtos.DadosFiscal.IpiCategoria, cmbCategoriaIpi.Text)
            Produtos.DadosFiscal.IpiClasseEnquadramento = IIf(txtClasseEnquadramentoIpi.Text = "", Produtos.DadosFiscal.IpiClasseEnquadramento, utilitarios.RemoveAcentuacao(txtClasseEnquadramentoIpi.Text))
            Produtos.DadosFiscal.IpicnpjProutor = IIf(txtCnpjProdutorIpi.Text = "", Produtos.DadosFiscal.IpicnpjProutor, txtCnpjProdutorIpi.Text)
            Produtos.DadosFiscal.IpiCodigoSeloControle = IIf(txtCodigoSeloDeControleIpi.Text = "", Produtos.DadosFiscal.IpiCodigoSeloControle, utilitarios.RemoveAcentuacao(txtCodigoSeloDeControleIpi.Text))
            Produtos.DadosFiscal.IpiQtdSeloControle = IIf(txtQuantidadeSeloControleIpi.Text = "", Produtos.DadosFiscal.IpiQtdSeloControle, txtQuantidadeSeloControleIpi.Text)
            Produtos.DadosFiscal.IpiIndicadorEscalaRelevante = IIf(cmbIndicadorEscalaRelevanteIpi.Text = "", Produtos.DadosFiscal.IpiIndicadorEscalaRelevante, cmbIndicadorEscalaRelevanteIpi.Text)
            Produtos.DadosFiscal.IpiCnpjFabricante = IIf(txtCnpjFabricanteMercadoriaIpi.Text = "", Produtos.DadosFiscal.IpiCnpjFabricante, txtCnpjFabricanteMercadoriaIpi.Text)
            Produtos.DadosFiscal.CodigoBeneficioFiscal = IIf(txtCodigoBeneficioFiscal.Text = "", Produtos.DadosFiscal.CodigoBeneficioFiscal, utilitarios.RemoveAcentuacao(txtCodigoBeneficioFiscal.Text))
            Produtos.DadosFiscal.GrupoFiscalNfe = IIf(cmbGrupoFiscalNfe.Text = "", Produtos.DadosFiscal.GrupoFiscalNfe, cmbGrupoFiscalNfe.Text)
            ' The EAN is stripped of accents like the reference code, and is also kept when the
            ' box is empty.
            Produtos.DadosFiscal.CodigoEan = IIf(txtCodigoEan.Text = "", Produtos.DadosFiscal.CodigoEan, utilitarios.RemoveAcentuacao(txtCodigoEan.Text))

            ' Returning True only means the copy finished; persisting the data is left to the
            ' caller.
            Return True
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
            Return False
        End Try
    End Function

    'eventos do form
    Private Sub frm_cadastro_produto_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' NovoFormLoad runs only when the form is visible at the moment it is first shown.
        If Visible = True Then
            NovoFormLoad()
        End If
    End Sub

    ''' <summary>
    ''' Closes with any other reason, such as application exit or Windows shutdown, are not
    ''' cancelled and skip Fechar.
    ''' </summary>
    Private Sub frm_cadastro_produto_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Every close by the user is cancelled here. Whether the form actually goes away is left
        ' to Fechar.
        If e.CloseReason <> CloseReason.UserClosing Then Exit Sub
        e.Cancel = True 'cancela a execução do clique do X oq fecha o form
        Fechar()        'então chama rotina de Fechar
    End Sub

    ''' <summary>
    ''' Each key is tested on its own, and the keys lead to the same routines as the toolbar
    ''' buttons. F5 saves, F6 deletes, F3 starts a new product, F7 opens ordering and Esc closes.
    ''' F9, F8, F11 and F12 pass the name of the matching button to AbreTelasPreCadastro, so the
    ''' shortcut and the button open the same screen.
    ''' </summary>
    Private Sub frm_cadastro_produto_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then
            Gravar()
        End If

        If e.KeyCode = Keys.F6 Then
            Excluir()
        End If

        If e.KeyCode = Keys.F3 Then
            Novo()
        End If

        If e.KeyCode = Keys.F7 Then
            AbreTelaProdutoOrdenacao()
        End If

        If e.KeyCode = Keys.Escape Then
            Fechar()
        End If

        If e.KeyCode = Keys.F9 Then
            AbreTelasPreCadastro(btnAdicionais.Name)
        End If

        If e.KeyCode = Keys.F8 Then
            AbreTelasPreCadastro(btnObrigatorios.Name)
        End If

        If e.KeyCode = Keys.F11 Then
            AbreTelasPreCadastro(btnPizzaMontagem.Name)
        End If

        If e.KeyCode = Keys.F12 Then
            AbreTelasPreCadastro(btnCombo.Name)
        End If
    End Sub

    'eventos da gridPesquisa
    Private Sub grdViewProdutos_KeyDown(sender As Object, e As KeyEventArgs) Handles grdViewProdutos.KeyDown
        ' Enter leaves the grid for the product code box. Delete calls the same Excluir as F6 and
        ' the toolbar button.
        If e.KeyCode = Keys.Enter Then
            txtCodigoProduto.Focus()
        End If

        If e.KeyCode = Keys.Delete Then
            Excluir()
        End If
    End Sub

    Private Sub grdViewProdutos_KeyUp(sender As Object, e As KeyEventArgs) Handles grdViewProdutos.KeyUp
        ' The arrow keys are handled on release, after the grid has processed the key press, so
        ' ObterDadosDaGridProdutos reads the row that is focused after the move.
        If e.KeyCode = Keys.Down Or
            e.KeyCode = Keys.Up Then
            ObterDadosDaGridProdutos()
        End If
    End Sub

    ''' <summary>
    ''' Every change to the row selection calls SelecaoDeCampos, including changes made by keyboard
    ''' or mouse.
    ''' </summary>
    Private Sub grdViewProdutos_SelectionChanged(sender As Object, e As DevExpress.Data.SelectionChangedEventArgs) Handles grdViewProdutos.SelectionChanged
        SelecaoDeCampos()
    End Sub

    ''' <summary>
    ''' Any mouse release over the grid reloads the data, not only a release on a data row.
    ''' </summary>
    Private Sub grdViewProdutos_MouseUp(sender As Object, e As MouseEventArgs) Handles grdViewProdutos.MouseUp
        ObterDadosDaGridProdutos()
    End Sub

    Private Sub btnGravar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGravar.ItemClick
        Gravar()
    End Sub

    Private Sub btnNovo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovo.ItemClick
        Novo()
    End Sub

    ''' <summary>
    ''' The three photo buttons share CarregaFotoProduto, which receives the clicked button's Name
    ''' to tell the actions apart.
    ''' </summary>
    Private Sub btnAbrirCaminhoFoto_Click(sender As Object, e As EventArgs) Handles btnAbrirCaminhoFoto.Click
        CarregaFotoProduto(Me.btnAbrirCaminhoFoto.Name)
    End Sub

    Private Sub btnCamera_Click(sender As Object, e As EventArgs) Handles btnCamera.Click
        CarregaFotoProduto(Me.btnCamera.Name)
    End Sub

    Private Sub btnExcluirFoto_Click(sender As Object, e As EventArgs) Handles btnExcluirFoto.Click
        CarregaFotoProduto(Me.btnExcluirFoto.Name)
    End Sub

    ''' <summary>
    ''' Opens the group and subgroup selection screen.
    ''' </summary>
    Private Sub btnGrupoSubgrupo_Click(sender As Object, e As EventArgs) Handles btnGrupoSubgrupo.Click
        AbreTelaSelecaoGrupoSubgrupo()
    End Sub

    Private Sub btnOdenarProduto_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnOdenarProduto.ItemClick
        AbreTelaProdutoOrdenacao()
    End Sub

    ''' <summary>
    ''' Each pre-registration button passes its own control Name as the key, so renaming a control
    ''' in the designer changes the string that AbreTelasPreCadastro receives.
    ''' </summary>
    Private Sub btnAdicionarUnidadeVenda_Click(sender As Object, e As EventArgs) Handles btnAdicionarUnidadeVenda.Click
        AbreTelasPreCadastro(btnAdicionarUnidadeVenda.Name)
    End Sub

    Private Sub btnAdicionarSetorImpressao_Click(sender As Object, e As EventArgs) Handles btnAdicionarSetorImpressao.Click
        AbreTelasPreCadastro(btnAdicionarSetorImpressao.Name)
    End Sub

    Private Sub btnAdicionarGrupoFiscal_Click(sender As Object, e As EventArgs) Handles btnAdicionarGrupoFiscal.Click
        AbreTelasPreCadastro(btnAdicionarGrupoFiscal.Name)
    End Sub

    Private Sub btnAdicionarCfop_Click(sender As Object, e As EventArgs) Handles btnAdicionarCfop.Click
        AbreTelasPreCadastro(btnAdicionarCfop.Name)
    End Sub

    Private Sub btnAdicionarNcm_Click(sender As Object, e As EventArgs) Handles btnAdicionarNcm.Click
        AbreTelasPreCadastro(btnAdicionarNcm.Name)
    End Sub

    Private Sub btnAdicionarCest_Click(sender As Object, e As EventArgs) Handles btnAdicionarCest.Click
        AbreTelasPreCadastro(btnAdicionarCest.Name)
    End Sub

    Private Sub btnAdicionais_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAdicionais.ItemClick
        AbreTelasPreCadastro(btnAdicionais.Name)
    End Sub

    ''' <summary>
    ''' The search button filters the grid through FiltrarGridPesquisa.
    ''' </summary>
    Private Sub btnBuscarProduto_Click(sender As Object, e As EventArgs) Handles btnBuscarProduto.Click
        FiltrarGridPesquisa()
    End Sub

    ''' <summary>
    ''' Back goes through Fechar, the same routine used by Esc and by the window's X.
    ''' </summary>
    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        Fechar()
    End Sub

    Private Sub btnObrigatorios_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnObrigatorios.ItemClick
        AbreTelasPreCadastro(btnObrigatorios.Name)
    End Sub

    Private Sub btnPizzaMontagem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnPizzaMontagem.ItemClick
        AbreTelasPreCadastro(btnPizzaMontagem.Name)
    End Sub

    Private Sub btnCombo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCombo.ItemClick
        AbreTelasPreCadastro(btnCombo.Name)
    End Sub

    Private Sub btnGrupoSubgrupo_KeyDown(sender As Object, e As KeyEventArgs) Handles btnGrupoSubgrupo.KeyDown
        If e.KeyData = Keys.Enter Then
            ' Enter moves focus to the next tab stop after cmbSetorImpressao, wrapping around, not
            ' to cmbSetorImpressao itself. KeyData is compared here, so Enter pressed with a
            ' modifier key does not match, unlike the KeyCode tests elsewhere.
            SelectNextControl(cmbSetorImpressao, True, True, True, True)
        End If
    End Sub

    ''' <summary>
    ''' The bar versions of the obligatory, additional, pizza and montage buttons use their own
    ''' names as keys, distinct from btnObrigatorios, btnAdicionais and the others.
    ''' </summary>
    Private Sub btnBarObrigatorios_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnBarObrigatorios.ItemClick
        AbreTelasPreCadastro(btnBarObrigatorios.Name)
    End Sub

    Private Sub btnBarAdiconais_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnBarAdicionais.ItemClick
        AbreTelasPreCadastro(btnBarAdicionais.Name)
    End Sub

    Private Sub btnBarPizza_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnBarPizza.ItemClick
        AbreTelasPreCadastro(btnBarPizza.Name)
    End Sub

    Private Sub btnBarMontagem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnBarMontagem.ItemClick
        AbreTelasPreCadastro(btnBarMontagem.Name)
    End Sub

    ''' <summary>
    ''' Starts the export of products to the scale.
    ''' </summary>
    Private Sub btnExportacaoBalanca_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExportacaoBalanca.ItemClick
        ExportarProdutosBalança()
    End Sub

    Private Sub btnAdicionaObservacao_Click(sender As Object, e As EventArgs) Handles btnAdicionaObservacao.Click
        AbreTelasPreCadastro(btnAdicionaObservacao.Name)
    End Sub

    Private Sub btnExcluir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExcluir.ItemClick
        Excluir()
    End Sub

    Private Sub btnAdicionarColunas_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAdicionarColunas.ItemClick
        ' Opens the grid's column chooser so the user can show or hide columns.
        grdViewProdutos.ColumnsCustomization()
    End Sub

    ''' <summary>
    ''' The price box passes True as the second argument, unlike the other numeric fields, which use
    ''' the default.
    ''' </summary>
    Private Sub txtPrecoProduto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPrecoProduto.KeyPress
        PermiteApenasNumerosEBackSpace(e, True)
    End Sub

    Private Sub txtCodigoProduto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodigoProduto.KeyPress
        PermiteApenasNumerosEBackSpace(e)
    End Sub

    ''' <summary>
    ''' The CEST combo is reloaded on every change to the NCM text, including each keystroke.
    ''' </summary>
    Private Sub txtCodigoNcm_TextChanged(sender As Object, e As EventArgs) Handles txtCodigoNcm.TextChanged
        CarregaComboCest()
    End Sub

    ''' <summary>
    ''' The NCM, producer CNPJ and legal framework code boxes accept only what
    ''' PermiteApenasNumerosEBackSpace allows under its default setting.
    ''' </summary>
    Private Sub txtCodigoNcm_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodigoNcm.KeyPress
        PermiteApenasNumerosEBackSpace(e)
    End Sub

    Private Sub txtCnpjProdutorIpi_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCnpjProdutorIpi.KeyPress
        PermiteApenasNumerosEBackSpace(e)
    End Sub

    Private Sub txtCodigoEnquadramentoLegal_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodigoEnquadramentoLegal.KeyPress
        PermiteApenasNumerosEBackSpace(e)
    End Sub

End Class
