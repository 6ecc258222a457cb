' Loads the registration-listing reports into the form's shared report grid. The loaders follow
' one pattern: set the page orientation flag modoPaisagem, set the store id from the first
' licensed client on the matching cadastro object, bind the returned data to grdControlRelatorio,
' and optionally group by a column before expanding groups and best-fitting columns. The product
' report reads the text chosen in cboSelecaoRelatorio to pick its load flags and layout, and its
' QR code option also calls GeraQrCoodeCardapioDigital. Exceptions are not rethrown; they are
' passed to funcoesLocais.GravaErroGeral.
Imports System.Drawing.Printing
Imports GwOffice
Imports GwCadastro
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class frm_relatorio_base
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Relatórios Cadastros"

    Public Sub CarregaRelatorioFormasRecebimento()
        Try

            modoPaisagem = False
            ' The store id is set before the load call so the query uses the first licensed
            ' client's store. An empty Cliente list makes Cliente(0) throw, and the Catch handles
            ' it.
            cadastro.FormasRecebimento.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja

            grdViewRelatorio.Columns("tipo").Group()
            grdControlRelatorio.DataSource = cadastro.FormasRecebimento.CarregaFormasRecebimento(GwCadastro.OpcaoFormasRecebimento.TODOS)
            grdViewRelatorio.ExpandAllGroups()
            grdViewRelatorio.BestFitColumns()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub


    Public Sub CarregaRelatorioCadastroPerfil()
        Try
            ' Disables the form while the profile list loads. The Catch also re-enables it, so a
            ' failed load does not leave the form locked.
            Me.Enabled = False
            modoPaisagem = False
            cadastro.Operadores.PerfilCadastro.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            grdControlRelatorio.DataSource = cadastro.Operadores.PerfilCadastro.CarregaListagemPerfilComUsuariosEmUso

            ' GroupIndex 0 makes nome_perfil the top grouping level, so the users in use are
            ' listed under their profile.
            grdViewRelatorio.Columns("nome_perfil").GroupIndex = 0
            grdViewRelatorio.ExpandAllGroups()
            grdViewRelatorio.BestFitColumns()
            Me.Enabled = True
        Catch ex As Exception
            Me.Enabled = True
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub CarregaRelatorioOperadores()
        Try
            modoPaisagem = False
            cadastro.Operadores.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            ' Requests operators of every contract type, ordered by name.
            grdControlRelatorio.DataSource = cadastro.Operadores.CarregaGridListaOperadores(GwCadastro.TipoContratoOperadorEnum.TODOS, GwCadastro.OrdenacaoOperadorEnum.Nome)
            grdViewRelatorio.BestFitColumns()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub CarregaRelatorioUnidades()
        Try
            modoPaisagem = False
            cadastro.Produtos.UnidadeCadastro.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            grdControlRelatorio.DataSource = cadastro.Produtos.UnidadeCadastro.CarregaGridUnidades

            ' Units are grouped by their type description.
            grdViewRelatorio.Columns("tipo_descricao").GroupIndex = 0
            grdViewRelatorio.ExpandAllGroups()
            grdViewRelatorio.BestFitColumns()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub CarregaRelatorioGrupoSubGrupo()
        Try
            modoPaisagem = False
            cadastro.Produtos.GrupoSubgrupo.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            ' Rows are ordered by group and subgroup description, and then grouped on "grupo".
            grdControlRelatorio.DataSource = cadastro.Produtos.GrupoSubgrupo.CarregaGridGrupoSubgrupo(GwEnum.Enuns.OrdenacaoCadastrosGerais.DescricaoGrupoSubGrupo, False)
            grdViewRelatorio.Columns("grupo").GroupIndex = 0

            grdViewRelatorio.ExpandAllGroups()
            grdViewRelatorio.BestFitColumns()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub CarregaRelatorioSetorImpressao()
        Try

            modoPaisagem = False
            cadastro.Produtos.SetorImpressao.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            grdControlRelatorio.DataSource = cadastro.Produtos.SetorImpressao.CarregaGridSetoresImpressao()
            grdViewRelatorio.BestFitColumns()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub CarregaRelatorioProdutos()
        Try
            ' With nothing selected, the method returns and leaves the grid as it was.
            If cboSelecaoRelatorio.Text = "" Then Exit Sub

            ' Acts only when the current report is the product registration report. For any other
            ' report, the grid is left unchanged.
            If relatorioSelecionado = EnumGw.DescricaoPerfilEnum.TelaRelCadastroProduto Then
                modoPaisagem = True
                ' Removes grouping left by an earlier layout, so the cases below start from a flat
                ' grid.
                grdViewRelatorio.ClearGrouping()
                cadastro.Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja

                ' The two loads differ only in the third and sixth flags. These are False for the
                ' QR code option and True for every other option.
                Select Case cboSelecaoRelatorio.Text
                    Case "QrCode Cardápio Digital"
                        cadastro.Produtos.CarregaCadastroProdutosVendas(OpcaoPesquisaProduto.TODOS, "", False, False, False, False, GwEnum.Enuns.OrdenacaoCadastrosGerais.DescricaoGrupoSubGrupo, False, False)
                        GeraQrCoodeCardapioDigital()
                    Case Else

                        cadastro.Produtos.CarregaCadastroProdutosVendas(OpcaoPesquisaProduto.TODOS, "", True, False, False, True, GwEnum.Enuns.OrdenacaoCadastrosGerais.DescricaoGrupoSubGrupo, False, False)
                End Select

                ' DtProdutos is filled by the CarregaCadastroProdutosVendas call above and is
                ' bound whichever branch ran.
                grdControlRelatorio.DataSource = cadastro.Produtos.DtProdutos

                ' Sets the layout for each option and switches to portrait. Options that match no
                ' case, including the QR code option, stay in landscape. For example, "Por Grupo e
                ' SubGrupo" gives grupo level 0 and subgrupo level 1, so subgroups nest inside
                ' each group.
                Select Case cboSelecaoRelatorio.Text

                    Case "Listagem de produtos"

                        grdViewRelatorio.Columns("grupo").Visible = False
                        grdViewRelatorio.Columns("subgrupo").Visible = False
                        modoPaisagem = False

                    Case "Por Grupo"

                        grdViewRelatorio.Columns("grupo").GroupIndex = 0
                        grdViewRelatorio.Columns("subgrupo").Visible = False
                        modoPaisagem = False
                        grdViewRelatorio.OptionsView.ShowGroupPanel = True

                    Case "Por SubGrupo"

                        grdViewRelatorio.Columns("grupo").Visible = False
                        grdViewRelatorio.Columns("subgrupo").GroupIndex = 0
                        modoPaisagem = False
                        grdViewRelatorio.OptionsView.ShowGroupPanel = True

                    Case "Por Grupo e SubGrupo"

                        grdViewRelatorio.Columns("grupo").GroupIndex = 0
                        grdViewRelatorio.Columns("subgrupo").GroupIndex = 1
                        grdViewRelatorio.OptionsView.ShowGroupPanel = True
                        modoPaisagem = False

                End Select
                ' Expands all groups so their rows show in the grid and in the printed report.
                grdViewRelatorio.ExpandAllGroups()
                grdViewRelatorio.BestFitColumns()

            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub GeraQrCoodeCardapioDigital()
        Try

            ' Reloads license data when the client list is empty, before Cliente(0) is read below.
            If licenca.Cliente.Count <= 0 Then
                licenca.ObterDadosLicenca()
            End If

            ' The QR code is generated from the store id of the first licensed client.
            utilitarios.GerarQrCode(licenca.Cliente(0).DadosFiscais.IdLoja)
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Private Sub pd_PrintPage(sender As Object, e As PrintPageEventArgs)
        Try

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub CarregaRelatorioObseravacao()
        Try
            modoPaisagem = False
            cadastro.Produtos.Observacao.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            ' Observations are listed by observation name.
            grdControlRelatorio.DataSource = cadastro.Produtos.Observacao.CarregaListagemObservacao(OpcaoAgrupamentoObservacaoEnum.NomeObservacao)
            grdViewRelatorio.BestFitColumns()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub CarregaRelatorioDesconto()
        Try
            modoPaisagem = False
            cadastro.Produtos.Desconto.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            ' A flat listing, with no grid grouping set here.
            grdControlRelatorio.DataSource = cadastro.Produtos.Desconto.CarregaListagemGruposDesconto(False)
            grdViewRelatorio.BestFitColumns()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
#End Region


End Class
