' Loads, clears and fills the controls of the product registration form.
' PreencherCamposProdutoCadastrado is the main path. It checks the code in txtCodigoProduto and
' resets the form through LimparControles while keeping that code. It then asks the shared
' Produtos object to find the product, copies its general, e-commerce, scale and fiscal data into
' the editors, and switches the form buttons to edit or insert mode. CarregaCombos,
' CarregaGrupoHappyHour and CarregaComboCest fill the drop-down lists from fixed values and from
' the sub-objects of Produtos. Produtos is replaced with a new cls_produtos on every reset, and
' every method here logs exceptions through utilitarios.GravaErroGeral instead of passing them up.
Option Compare Text

Imports GwDllNFC
Imports CytaRio
Imports GwUtil
Imports GwLicenca
Imports MireVel
Imports GwEnum

Partial Public Class frm_cadastro_produto
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Returns every editor to a blank or default state. When LimparCampoCodigo is False the typed
    ''' product code is kept, which lets PreencherCamposProdutoCadastrado reset the form without
    ''' losing the code it is about to search.
    ''' </summary>
    Public Sub LimparControles(Optional LimparCampoCodigo As Boolean = True)
        Try

            ' A new cls_produtos drops whatever the previous product loaded, so anything that sets
            ' IdLoja or CodigoProduto on Produtos must do so after this reset.
            Produtos = New cls_produtos

            chkDesativado.Checked = False

            cboHappyHour.Text = ""


            tabEcommerce.Enabled = True

            txtEcommerceDescricao.Text = ""
            txtEcommercePrecoVenda.Text = ""
            txtEcommerceDescritivo.Text = ""

            lblDescricao.Text = ""

            If LimparCampoCodigo = True Then
                txtCodigoProduto.Text = ""
            End If

            txtDescricaoProduto.Text = ""
            txtPrecoProduto.Text = ""

            txtGrupoProduto.Text = ""
            txtSubgrupoProduto.Text = ""

            txtCodigoBarrasProduto.Text = ""

            txtCodigoEan.Text = ""
            txtTempoDePreparo.Text = ""

            ' "NENHUM" is the first item CarregaCombos puts in the print-sector list, so the reset
            ' lands on an entry that exists in the list.
            cmbSetorImpressao.Text = "NENHUM"


            ' The unit list comes from the database and may be empty, and setting SelectedIndex to
            ' 0 on an empty list would throw, hence the count check.
            If cmbUnidadeDeVenda.Properties.Items.Count > 0 Then cmbUnidadeDeVenda.SelectedIndex = 0


            cmbMontagem.Text = ""
            cmbObrigatorios.Text = ""
            cmbAdicionais.Text = ""

            cmbGrupoObservacao.Text = ""

            chkEstoque.Checked = False
            chkProducao.Checked = False
            chkServico.Checked = False
            ' Charging service is the one flag that starts switched on for a new product.
            chkCobrarServico.Checked = True
            chkEcommerce.Checked = False
            chkPizza.Checked = False
            chkCombo.Checked = False
            chkObservacao.Checked = False
            pctImagemProduto.Image = Nothing

            txtTextoFiscal.Text = ""
            txtCodigoNcm.Text = ""
            cmbGrupoFiscalNfceSat.Text = ""
            cmbCfopNfceSat.Text = ""
            cmbCodigoCest.Text = ""

            ' These SelectedIndex = 0 assignments expect CarregaCombos to have filled the fixed
            ' lists already. If a list is empty the assignment throws, and the rest of this reset
            ' is skipped in favour of the catch block.
            cmbOrigemDaMercadoria.SelectedIndex = 0


            txtAliquotaEcf.Text = ""
            cmbIpttEcf.SelectedIndex = 0
            cmbIatEcf.SelectedIndex = 0
            cmbTributoEcf.SelectedIndex = 0

            txtClasseEnquadramentoIpi.Text = ""
            txtCnpjProdutorIpi.Text = ""
            txtCodigoSeloDeControleIpi.Text = ""
            txtQuantidadeSeloControleIpi.Text = ""
            txtCodigoEnquadramentoLegal.Text = ""
            txtCnpjFabricanteMercadoriaIpi.Text = ""
            txtCodigoBeneficioFiscal.Text = ""

            cmbCategoriaIpi.Text = ""
            cmbIndicadorEscalaRelevanteIpi.Text = ""

            ' Every reset brings the user back to the NFC-e/SAT fiscal tab.
            tabCadastroProdutos.SelectedPage = tabNfceSat

            ' The history grid is emptied here and is only refilled by CarregaGridHistorico at the
            ' end of PreencherCamposProdutoCadastrado.
            grdControlHistorico.DataSource = Nothing


            txtdDescricaoPesquisa.Text = ""


            chkProdutoBalanca.Checked = False
            txtCodigoDepartamento.Text = ""
            txtDiasVencimento.Text = ""
            txtCodigoEtiqueta.Text = ""
            memReceitaInfoExtra.Text = ""

            ' The form is brought to the front first so that the focus call actually lands in the
            ' code field, ready for the next code.
            utilitarios.FocaFormulario(Me)
            txtCodigoProduto.Focus()

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.GERAL, True)
        End Try
    End Sub


    ''' <summary>
    ''' Key filter for KeyPress handlers that swallows a key by replacing KeyChar with NullChar.
    ''' Digits and Backspace always pass. With CampoMoeda True the comma also passes, serving as the
    ''' decimal separator of Brazilian money. For example, typing "1,5" gives "1,5" in a money field
    ''' but "15" in a plain field.
    ''' </summary>
    Public Sub PermiteApenasNumerosEBackSpace(e As KeyPressEventArgs, Optional CampoMoeda As Boolean = False)
        Try


            If CampoMoeda = True Then

                If ((e.KeyChar < "0"c) Or (e.KeyChar > "9"c)) And (e.KeyChar <> ControlChars.Back) And (e.KeyChar <> ","c) Then
                    e.KeyChar = ControlChars.NullChar
                End If
            Else
                If ((e.KeyChar < "0"c) Or (e.KeyChar > "9"c)) And (e.KeyChar <> ControlChars.Back) Then
                    e.KeyChar = ControlChars.NullChar
                End If

            End If


        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.GERAL, True)
        End Try
    End Sub


    ''' <summary>
    ''' Shows the product whose code is in txtCodigoProduto. The order is: multi-selection check,
    ''' validation of the code, reset keeping the code, database search, then either filling the
    ''' controls (found) or insert mode (not found), and finally the history grid.
    ''' </summary>
    Public Sub PreencherCamposProdutoCadastrado(Optional FocarLinhaGrid As Boolean = False)
        Try


            ' When several grid rows are selected no single product can be shown, so the
            ' multi-selection reset runs and the method leaves before any search or history load.
            If grdViewProdutos.SelectedRowsCount > 1 Then
                ResetaCamposParaMultiSelecao()
                Exit Sub
            End If


            ' An empty code cannot be searched, so the whole form, including the code field, is
            ' cleared.
            If txtCodigoProduto.Text = "" Then
                Call LimparControles()
                Exit Sub
            End If


            ' A non-numeric code such as "12A" also clears everything, because CDbl below would
            ' fail on it.
            If IsNumeric(txtCodigoProduto.Text) = False Then
                Call LimparControles()
                Exit Sub
            End If


            ' Clears the fields but keeps the code. This also creates the fresh Produtos that the
            ' next two lines fill in before the search.
            Call LimparControles(False)


            ' The store id comes from the first client entry of the license. CDbl turns a code
            ' like "0012" into 12 for the lookup.
            Produtos.IdLoja = CInt(licenca.Cliente.Item(0).DadosFiscais.IdLoja)
            Produtos.DadosGerais.CodigoProduto = CDbl(txtCodigoProduto.Text)


            ' True means the product was found. The form then enters edit mode and every control
            ' is filled from DadosGerais and DadosFiscal.
            If Produtos.PesquisaProdutoVendaPeloCodigoProduto(TipoConexaoBancoDados.SERVIDOR, True, False, True, True, "", False) = True Then

                Call AcoesBotoesDoFormulario(OperacoesFormularioEnum.ALTERAR)

                chkDesativado.Checked = Produtos.DadosGerais.Desativado

                cboHappyHour.Text = Produtos.DadosGerais.HappyTitulo

                txtEcommerceDescricao.Text = Produtos.DadosGerais.EcommerceDescricao
                txtEcommerceDescritivo.Text = Produtos.DadosGerais.EcommerceDescritivo
                txtEcommercePrecoVenda.Text = utilitarios.FormataMoedaBrasil(Produtos.DadosGerais.EcommercePrecoVenda, True, 2)

                lblDescricao.Text = Produtos.DadosGerais.DescricaoProduto
                txtDescricaoProduto.Text = Produtos.DadosGerais.DescricaoProduto
                txtPrecoProduto.Text = utilitarios.FormataMoedaBrasil(CDec(Produtos.DadosGerais.PrecoVenda), True, 2)


                txtGrupoProduto.Text = Produtos.DadosGerais.Grupo
                txtSubgrupoProduto.Text = Produtos.DadosGerais.SubGrupo

                txtCodigoBarrasProduto.Text = Produtos.DadosGerais.CodigoDeReferencia
                txtCodigoEan.Text = Produtos.DadosFiscal.CodigoEan
                ' IIf returns an Object, so CStr is needed. A zero preparation time shows as a
                ' blank field rather than "0", and the expiry days below follow the same rule.
                txtTempoDePreparo.Text = CStr(IIf(Produtos.DadosGerais.TempoPreparo = 0, "", Produtos.DadosGerais.TempoPreparo))

                txtCodigoDepartamento.Text = Produtos.DadosGerais.CodigoDepartamentoBalanca
                txtCodigoEtiqueta.Text = Produtos.DadosGerais.CodigoEtiquetaBalanca
                memReceitaInfoExtra.Text = Produtos.DadosGerais.ReceitaInformacoesExtraBalanca
                txtDiasVencimento.Text = CStr(IIf(Produtos.DadosGerais.DiasVencimentoProduto = 0, "", Produtos.DadosGerais.DiasVencimentoProduto))


                chkEstoque.Checked = Produtos.DadosGerais.ProdutoDeEstoque
                chkProducao.Checked = Produtos.DadosGerais.ProdutoDeProducao
                chkServico.Checked = Produtos.DadosGerais.ProdutoDeServico
                chkCobrarServico.Checked = Produtos.DadosGerais.CobrarServico
                chkEcommerce.Checked = Produtos.DadosGerais.ProdutoEcommerce
                chkPizza.Checked = Produtos.DadosGerais.Pizza
                chkCombo.Checked = Produtos.DadosGerais.Combo
                chkProdutoBalanca.Checked = Produtos.DadosGerais.ProdutoBalanca
                chkObservacao.Checked = Produtos.DadosGerais.ObservacaoAtiva


                cmbSetorImpressao.Text = Produtos.DadosGerais.LocalImpressao

                cmbUnidadeDeVenda.Text = Produtos.DadosGerais.UnidadeVenda

                cmbGrupoObservacao.Text = Produtos.DadosGerais.grupoObservacao



                ' The assembly-group combo is enabled and filled only for pizza or combo products.
                ' Pizza True enables it, Pizza False with Combo True enables it, and both False
                ' disables it, leaving the blank text set by LimparControles.
                If Produtos.DadosGerais.Pizza = False Then

                    If Produtos.DadosGerais.Combo = True Then
                        cmbMontagem.Enabled = True
                        cmbMontagem.Text = Produtos.DadosGerais.GrupoMontagem

                    Else
                        cmbMontagem.Enabled = False
                    End If
                Else
                    cmbMontagem.Enabled = True
                    cmbMontagem.Text = Produtos.DadosGerais.GrupoMontagem
                End If


                cmbAdicionais.Text = Produtos.DadosGerais.GrupoAdicional
                cmbObrigatorios.Text = Produtos.DadosGerais.GrupoObrigatorio


                ' Produtos loads the product photo straight into the picture box, which
                ' LimparControles had emptied.
                Produtos.CarregaFotoProduto(pctImagemProduto)


                txtTextoFiscal.Text = Produtos.DadosFiscal.TextoFiscalCadastro
                txtCodigoNcm.Text = Produtos.DadosFiscal.CodigoNcm
                cmbGrupoFiscalNfceSat.Text = Produtos.DadosFiscal.GrupoFiscalSatNfce
                cmbCfopNfceSat.Text = Produtos.DadosFiscal.CfopVenda
                cmbCodigoCest.Text = Produtos.DadosFiscal.CodigoCest

                cmbOrigemDaMercadoria.Text = Produtos.DadosFiscal.OrigemMercadoria


                ' The ECF rate is shown through a plain CStr, without the currency formatting used
                ' for the prices above.
                txtAliquotaEcf.Text = CStr(Produtos.DadosFiscal.EcfAliquota)

                cmbTributoEcf.Text = Produtos.DadosFiscal.EcfTributo
                cmbIatEcf.Text = Produtos.DadosFiscal.ecfIAT
                cmbIpttEcf.Text = Produtos.DadosFiscal.EcfIPTT

                txtClasseEnquadramentoIpi.Text = Produtos.DadosFiscal.IpiClasseEnquadramento
                txtCnpjProdutorIpi.Text = Produtos.DadosFiscal.IpicnpjProutor
                txtCodigoSeloDeControleIpi.Text = Produtos.DadosFiscal.IpiCodigoSeloControle
                txtQuantidadeSeloControleIpi.Text = Produtos.DadosFiscal.IpiQtdSeloControle
                txtCodigoEnquadramentoLegal.Text = Produtos.DadosFiscal.IpiCodigoEnquadramentoLegal
                txtCnpjFabricanteMercadoriaIpi.Text = Produtos.DadosFiscal.IpiCnpjFabricante
                txtCodigoBeneficioFiscal.Text = Produtos.DadosFiscal.CodigoBeneficioFiscal

                cmbCategoriaIpi.Text = Produtos.DadosFiscal.IpiCategoria
                cmbIndicadorEscalaRelevanteIpi.Text = Produtos.DadosFiscal.IpiIndicadorEscalaRelevante


            Else

                ' Not found: the form is cleared again but keeps the code, then switched to insert
                ' mode so the user can register a new product under that code. This clear also
                ' replaces Produtos, discarding the store id and code set before the search.
                Call LimparControles(False)

                Call AcoesBotoesDoFormulario(OperacoesFormularioEnum.INSERIR)

            End If

            ' The history reload runs after both the found and not-found branches, but not after
            ' the early exits above.
            Call CarregaGridHistorico()


        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.GERAL, True)
        End Try
    End Sub


    ''' <summary>
    ''' Rebuilds the happy-hour list. A blank first item lets a product have no happy hour, followed
    ''' by the "titulo" column of each row returned for idLojaCadastro.
    ''' </summary>
    Public Sub CarregaGrupoHappyHour()
        Try


            cboHappyHour.Properties.Items.Clear()

            Dim _DtTitutosHappyHour As DataTable

            _DtTitutosHappyHour = Produtos.HappyHour.CarregaListagem(idLojaCadastro)


            cboHappyHour.Properties.Items.Add("")

            For I As Integer = 0 To _DtTitutosHappyHour.Rows.Count - 1

                cboHappyHour.Properties.Items.Add(_DtTitutosHappyHour.Rows(I).Item("titulo"))

            Next

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.GERAL, True)
        End Try
    End Sub


    ''' <summary>
    ''' Fills the drop-down lists. When CombosDeValoresFixos is True, the hard-coded ECF, IPI,
    ''' origin and search-criterion lists are rebuilt. The database-backed lists are reloaded on
    ''' every call. When selecionavaloresPadroes is True, default selections are applied at the end.
    ''' </summary>
    Public Sub CarregaCombos(Optional CombosDeValoresFixos As Boolean = True,
                             Optional selecionavaloresPadroes As Boolean = True)
        Try

            If CombosDeValoresFixos = True Then

                cmbTributoEcf.Properties.Items.Clear()
                cmbTributoEcf.Properties.Items.Add("I")
                cmbTributoEcf.Properties.Items.Add("T")
                cmbTributoEcf.Properties.Items.Add("F")
                cmbTributoEcf.Properties.Items.Add("N")
                cmbTributoEcf.Properties.Items.Add("S")
                cmbTributoEcf.Properties.Items.Add("IS")
                cmbTributoEcf.Properties.Items.Add("FS")
                cmbTributoEcf.Properties.Items.Add("NS")

                cmbIatEcf.Properties.Items.Clear()
                cmbIatEcf.Properties.Items.Add("T")
                cmbIatEcf.Properties.Items.Add("A")

                cmbIpttEcf.Properties.Items.Clear()
                cmbIpttEcf.Properties.Items.Add("P")
                cmbIpttEcf.Properties.Items.Add("T")

                cmbCategoriaIpi.Properties.Items.Clear()
                ' The blank first entry allows an IPI category to be left unset. Each following
                ' item carries its code before the "=" sign.
                cmbCategoriaIpi.Properties.Items.Add("")
                cmbCategoriaIpi.Properties.Items.Add("00=Entrada com recuperação de crédito")
                cmbCategoriaIpi.Properties.Items.Add("01=Entrada tributada com alíquota zero")
                cmbCategoriaIpi.Properties.Items.Add("02=Entrada isenta")
                cmbCategoriaIpi.Properties.Items.Add("03=Entrada não-tributada")
                cmbCategoriaIpi.Properties.Items.Add("04=Entrada imune")
                cmbCategoriaIpi.Properties.Items.Add("05=Entrada com suspensão")
                cmbCategoriaIpi.Properties.Items.Add("49=Outras entradas")
                cmbCategoriaIpi.Properties.Items.Add("50=Saída tributada")
                cmbCategoriaIpi.Properties.Items.Add("51=Saída tributada com alíquota zero")
                cmbCategoriaIpi.Properties.Items.Add("52=Saída isenta")
                cmbCategoriaIpi.Properties.Items.Add("53=Saída não-tributada")
                cmbCategoriaIpi.Properties.Items.Add("54=Saída imune")
                cmbCategoriaIpi.Properties.Items.Add("55=Saída com suspensão")
                cmbCategoriaIpi.Properties.Items.Add("99=Outras saídas")

                cmbIndicadorEscalaRelevanteIpi.Properties.Items.Clear()
                cmbIndicadorEscalaRelevanteIpi.Properties.Items.Add("")
                cmbIndicadorEscalaRelevanteIpi.Properties.Items.Add("S - Produzido em Escala Relevante")
                cmbIndicadorEscalaRelevanteIpi.Properties.Items.Add("N - Produzido em Escala NÃO Relevante")

                cmbOrigemDaMercadoria.Properties.Items.Clear()
                ' Origins are added in code order 0 to 8, so SelectedIndex 0 in LimparControles
                ' selects "0-Nacional".
                cmbOrigemDaMercadoria.Properties.Items.Add("0-Nacional")
                cmbOrigemDaMercadoria.Properties.Items.Add("1-Estrangeira-Importação direta")
                cmbOrigemDaMercadoria.Properties.Items.Add("2-Estrangeira-Adquirida no mercado interno")
                cmbOrigemDaMercadoria.Properties.Items.Add("3-Nacional, mercadoria ou bem com Conteúdo de Importação superior a 40% e inferior ou igual a 70%")
                cmbOrigemDaMercadoria.Properties.Items.Add("4-Nacional, cuja produção tenha sido feita em conformidade com os processos produtivos básicos de que tratam as legislações citadas nos Ajustes")
                cmbOrigemDaMercadoria.Properties.Items.Add("5-Nacional, mercadoria ou bem com Conteúdo de Importação inferior ou igual a 40%")
                cmbOrigemDaMercadoria.Properties.Items.Add("6-Estrangeira - Importação direta, sem similar nacional, constante em lista da CAMEX e gás natural")
                cmbOrigemDaMercadoria.Properties.Items.Add("7-Estrangeira - Adquirida no mercado interno, sem similar nacional, constante lista CAMEX e gás natural")
                cmbOrigemDaMercadoria.Properties.Items.Add("8-Nacional, mercadoria ou bem com Conteúdo de Importação superior a 70%")

                '-----------------------------------------------------------------------------------------
                'PESQUISA        
                cmbCriterioPesquisa.Properties.Items.Clear()
                cmbCriterioPesquisa.Properties.Items.Add("Descrição")
                cmbCriterioPesquisa.Properties.Items.Add("Código")
                cmbCriterioPesquisa.Properties.Items.Add("Grupo")
                cmbCriterioPesquisa.Properties.Items.Add("Subgrupo")
                cmbCriterioPesquisa.Properties.Items.Add("Setor de Impressão")
                cmbCriterioPesquisa.Properties.Items.Add("Operador")
                cmbCriterioPesquisa.Properties.Items.Add("CFOP")
                cmbCriterioPesquisa.Properties.Items.Add("NCM")
                ' The search criterion defaults to the first item, Descrição.
                cmbCriterioPesquisa.SelectedIndex = 0

            End If

            '-----------------------------------------------------------------------------------------
            'GRUPOS FISCAIS

            Produtos.GrupoFiscal.DocumentoFiscal = TipoDocumentoFiscal.NFCE
            ' Produtos.GrupoFiscal is reused for two document types. DocumentoFiscal and IdLoja
            ' are set before each PreencheCombocategoria call, first NFC-e for
            ' cmbGrupoFiscalNfceSat and below NFE for cmbGrupoFiscalNfe. Without the switch at the
            ' second call, both combos would get the same list.
            Produtos.GrupoFiscal.IdLoja = CInt(licenca.Cliente.Item(0).DadosFiscais.IdLoja)

            cmbGrupoFiscalNfceSat.Properties.Items.Clear()
            cmbGrupoFiscalNfceSat.Properties.Items.AddRange(Produtos.GrupoFiscal.PreencheCombocategoria())

            'CFOP DE VENDA - PRODUTO - NFC-e / SAT
            cmbCfopNfceSat.Properties.Items.Clear()
            ' This combo is filled from the outgoing CFOP list of Produtos.Cfop.
            cmbCfopNfceSat.Properties.Items.AddRange(Produtos.Cfop.CarregaListaCfopSaida())

            Produtos.GrupoFiscal.DocumentoFiscal = TipoDocumentoFiscal.NFE
            Produtos.GrupoFiscal.IdLoja = CInt(licenca.Cliente.Item(0).DadosFiscais.IdLoja)

            cmbGrupoFiscalNfe.Properties.Items.Clear()
            cmbGrupoFiscalNfe.Properties.Items.AddRange(Produtos.GrupoFiscal.PreencheCombocategoria())

            '---------------------------------------------------------------------------------------
            'UNIDADE DE VENDA DO PRODUTO
            Produtos.UnidadeCadastro.IdLoja = CInt(licenca.Cliente.Item(0).DadosFiscais.IdLoja)

            cmbUnidadeDeVenda.Properties.Items.Clear()
            cmbUnidadeDeVenda.Properties.Items.AddRange(Produtos.UnidadeCadastro.CarregaListaDeUnidades())

            '---------------------------------------------------------------------------------------
            'SETOR DE IMPRESSAO
            Produtos.SetorImpressao.IdLoja = CInt(licenca.Cliente.Item(0).DadosFiscais.IdLoja)

            cmbSetorImpressao.Properties.Items.Clear()
            ' "NENHUM" is added ahead of the database sectors so the default set by
            ' LimparControles and by this method always matches an item.
            cmbSetorImpressao.Properties.Items.Add("NENHUM")
            cmbSetorImpressao.Properties.Items.AddRange(Produtos.SetorImpressao.CarragListaSetoresDeImpressao())

            '---------------------------------------------------------------------------------------
            'ADICIONAIS
            Produtos.IdLoja = CInt(licenca.Cliente.Item(0).DadosFiscais.IdLoja)

            cmbAdicionais.Properties.Items.Clear()
            ' A blank entry comes first so a group can be removed. The database groups are
            ' appended only when the load reports success, and otherwise only the blank entry
            ' remains. The mandatory and observation lists below follow the same pattern.
            cmbAdicionais.Properties.Items.Add("")

            If Produtos.CarregaDadosGrupoAdicionais(True) = True Then
                cmbAdicionais.Properties.Items.AddRange(Produtos.ListaDeGruposAdicionais)
            End If

            '---------------------------------------------------------------------------------------
            'OBRIGATORIOS
            Produtos.IdLoja = CInt(licenca.Cliente.Item(0).DadosFiscais.IdLoja)

            cmbObrigatorios.Properties.Items.Clear()
            cmbObrigatorios.Properties.Items.Add("")

            If Produtos.CarregaDadosGrupoObrigatorio(False) = True Then
                cmbObrigatorios.Properties.Items.AddRange(Produtos.ListaDeObrigatorios)
            End If

            '---------------------------------------------------------------------------------------
            'OBSERVACOES

            Produtos.Observacao.IdLoja = CInt(licenca.Cliente.Item(0).DadosFiscais.IdLoja)

            cmbGrupoObservacao.Properties.Items.Clear()
            cmbGrupoObservacao.Properties.Items.Add("")

            cmbGrupoObservacao.Properties.Items.AddRange(Produtos.Observacao.carregaListaDeTitulosObsrvacoes())

            ' The ECF SelectedIndex = 0 assignments need the fixed lists to be filled, either by
            ' this call or an earlier one with CombosDeValoresFixos True.
            If selecionavaloresPadroes = True Then
                cmbSetorImpressao.Text = "NENHUM"

                cmbIpttEcf.SelectedIndex = 0
                cmbIatEcf.SelectedIndex = 0
                cmbTributoEcf.SelectedIndex = 0
            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the CEST list for the NCM typed in txtCodigoNcm and shows the number of matches in
    ''' the layout label. For example, three matches give "Código Cest (3)".
    ''' </summary>
    Public Sub CarregaComboCest()
        Try

            ' Without an NCM there is nothing to look up, so the label goes back to its plain text
            ' and the list is emptied.
            If txtCodigoNcm.Text = "" Then
                lciCmbCodigoCestNfceSat.Text = "Código Cest"
                cmbCodigoCest.Properties.Items.Clear()
                Exit Sub
            End If

            If IsNothing(txtCodigoNcm.Text) = True Then Exit Sub

            Dim CountItem As Integer = 0

            Produtos.Ncm.CodigoNcm = txtCodigoNcm.Text

            ' The label gets the count only when the lookup returns items. Otherwise it shows the
            ' plain text.
            If Produtos.Ncm.CarregaListaCest().Count > 0 Then
                CountItem = Produtos.Ncm.CarregaListaCest().Count
                lciCmbCodigoCestNfceSat.Text = "Código Cest (" & CStr(Produtos.Ncm.CarregaListaCest().Count) & ")"
            Else
                lciCmbCodigoCestNfceSat.Text = "Código Cest"
                cmbCodigoCest.Properties.Items.Clear()
            End If


            ' The list is cleared and refilled in both branches, so an NCM with no CEST codes
            ' leaves the combo empty.
            cmbCodigoCest.Properties.Items.Clear()
            cmbCodigoCest.Properties.Items.AddRange(Produtos.Ncm.CarregaListaCest())


        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.GERAL, True)
        End Try
    End Sub

End Class
