' Support routines for the product registration form. They open the auxiliary registration screens
' behind permission checks, filter and focus the product grid, load the change history, and switch
' controls on or off for combo/pizza assembly, scale products and multi-row selection. They also
' write log entries and export products to a scale. Every routine works through the shared
' `cadastro.Produtos`, `cadastro.Operadores` and `cadastro.Log` objects. Properties such as
' `IdLoja`, operator data and product code are assigned first, and then the load or action method
' that reads them is called. Because of `Option Compare Text`, every string comparison and `Select
' Case` match here ignores case.
Option Compare Text

Imports CytaRio
Imports System.Drawing.Imaging
Imports MireVel
Imports GwDllNFC
Imports GwFidelidadeDll
Imports Integracao
Imports GwEnum
Imports GwLicenca

Partial Public Class frm_cadastro_produto
    Inherits DevExpress.XtraEditors.XtraForm

        ''' <summary>
        ''' Dispatches on the clicked button's `Name`. It first loads the logged operator by code.
        ''' Each case then sets its own `SetorPermissao` number just before calling
        ''' `VerificaPerfil`, so the check applies to that button's sector. If the check is denied,
        ''' a message is shown and the routine leaves without reloading anything. If it passes, the
        ''' auxiliary screen opens, dependent combos are refreshed and focus moves to the related
        ''' field. A name that matches no case skips straight to the final combo reload.
        ''' </summary>
        Public Sub AbreTelasPreCadastro(botao As String)

        Try
            cadastro.Operadores.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            cadastro.Operadores.CodigoOperador = CodigoOperadorLogado

            ' If the operator cannot be loaded, the routine ends silently: no screen opens and no
            ' message is shown.
            If Not cadastro.Operadores.CarregaDadosOperador(OpcaoConsultaOPeradorEnum.CODIGO) Then

                Exit Sub

            End If
            ' In the old version all four profile flags are forced on for the loaded operator. The
            ' later `VerificaPerfil` calls still run for every button except the four that share
            ' sector 19.
            If versaoAntiga Then

                cadastro.Operadores.PerfilVisualizar = True
                cadastro.Operadores.PerfilEditar = True
                cadastro.Operadores.PerfilGravar = True
                cadastro.Operadores.PerfilExcluir = True

            End If

            Select Case botao

                Case btnAdicionarHappy.Name

                    cadastro.Operadores.SetorPermissao = 3

                    If Not cadastro.Operadores.VerificaPerfil(False) Then

                        ' Style 16 shows the critical-error icon. The same message and early exit
                        ' repeat in every case that fails its check.
                        MsgBox("Sem permissão para acessar este formulário!", 16, "Cydarel")
                        Exit Sub

                    End If

                    ' The logged operator's code and name are handed to `Produtos` before the
                    ' happy hour form opens. `CarregaGrupoHappyHour` then refreshes the combo, so
                    ' groups created there can be picked immediately.
                    cadastro.Produtos.CodigoOperadorLogado = CodigoOperadorLogado
                    cadastro.Produtos.NomeOperadorLogado = NomeOperadorLogado
                    cadastro.Produtos.AbreFormHappyHour()

                    CarregaGrupoHappyHour()

                    cboHappyHour.Focus()

                Case btnAdicionarUnidadeVenda.Name

                    cadastro.Operadores.SetorPermissao = 24

                    If Not cadastro.Operadores.VerificaPerfil(False) Then

                        MsgBox("Sem permissão para acessar este formulário!", 16, "Cydarel")
                        Exit Sub

                    End If

                    cadastro.Operadores.AbreTelaCadastroUnidades()

                    cmbUnidadeDeVenda.Focus()


                Case btnAdicionarSetorImpressao.Name

                    cadastro.Operadores.SetorPermissao = 22

                    If Not cadastro.Operadores.VerificaPerfil(False) Then

                        MsgBox("Sem permissão para acessar este formulário!", 16, "Cydarel")
                        Exit Sub

                    End If

                    cadastro.Operadores.AbreTelaCadastroSetoresImpressao()

                    cmbSetorImpressao.Focus()


                Case btnAdicionarGrupoFiscal.Name

                    cadastro.Operadores.SetorPermissao = 41

                    If Not cadastro.Operadores.VerificaPerfil(False) Then

                        MsgBox("Sem permissão para acessar este formulário!", 16, "Cydarel")
                        Exit Sub

                    End If

                    cadastro.Operadores.AbreTelaCadastroGrupoFiscal()

                    cmbGrupoFiscalNfceSat.Focus()


                Case btnAdicionarNcm.Name

                    cadastro.Operadores.SetorPermissao = 214

                    If Not cadastro.Operadores.VerificaPerfil(False) Then

                        MsgBox("Sem permissão para acessar este formulário!", 16, "Cydarel")
                        Exit Sub

                    End If

                    cadastro.Operadores.AbreTelaCadastroNcm()

                    txtCodigoNcm.Focus()


                Case btnAdicionarCfop.Name

                    cadastro.Operadores.SetorPermissao = 213

                    If Not cadastro.Operadores.VerificaPerfil(False) Then

                        MsgBox("Sem permissão para acessar este formulário!", 16, "Cydarel")
                        Exit Sub

                    End If

                    cadastro.Operadores.AbreTelaCadastroCfop()

                    cmbCfopNfceSat.Focus()

                Case btnAdicionarCest.Name

                    cadastro.Operadores.SetorPermissao = 5

                    If Not cadastro.Operadores.VerificaPerfil(False) Then

                        MsgBox("Sem permissão para acessar este formulário!", 16, "Cydarel")
                        Exit Sub

                    End If

                    ' The CEST combo is reloaded explicitly after its screen closes. The unit,
                    ' print sector, fiscal group, NCM and CFOP cases rely only on the general
                    ' reload at the end.
                    cadastro.Operadores.AbreTelaCadastroCest()

                    CarregaComboCest()

                    cmbCodigoCest.Focus()

                Case btnAdicionais.Name

                    ' Additionals, mandatory items, pizza assembly and combo assembly all use
                    ' sector 19. In the old version they skip `VerificaPerfil` entirely, so the
                    ' screen opens without any check.
                    cadastro.Operadores.SetorPermissao = 19
                    If Not versaoAntiga Then
                        If Not cadastro.Operadores.VerificaPerfil(False) Then

                            MsgBox("Sem permissão para acessar este formulário!", 16, "Cydarel")
                            Exit Sub

                        End If
                    End If

                    ' `CarregaCombos(True, True)` runs here, and `CarregaCombos(True, False)` runs
                    ' again after the `Select`, so these cases reload combos twice.
                    cadastro.Operadores.AbreTelaProdutoAdicionais()

                    CarregaCombos(True, True)

                    cmbAdicionais.Focus()

                Case btnObrigatorios.Name

                    cadastro.Operadores.SetorPermissao = 19
                    If Not versaoAntiga Then

                        If Not cadastro.Operadores.VerificaPerfil(False) Then

                            MsgBox("Sem permissão para acessar este formulário!", 16, "Cydarel")
                            Exit Sub

                        End If

                    End If

                    cadastro.Operadores.AbreTelaProdutoObrigatorio()

                    CarregaCombos(True, True)

                    cmbObrigatorios.Focus()

                Case btnPizzaMontagem.Name

                    cadastro.Operadores.SetorPermissao = 19
                    If Not versaoAntiga Then
                        If Not cadastro.Operadores.VerificaPerfil(False) Then

                            MsgBox("Sem permissão para acessar este formulário!", 16, "Cydarel")
                            Exit Sub

                        End If

                    End If
                    cadastro.Operadores.AbreTelaPizzaMontagem()

                    CarregaCombos(True, True)

                    cmbMontagem.Focus()

                Case btnCombo.Name

                    cadastro.Operadores.SetorPermissao = 19
                    If Not versaoAntiga Then
                        If Not cadastro.Operadores.VerificaPerfil(False) Then

                            MsgBox("Sem permissão para acessar este formulário!", 16, "Cydarel")
                            Exit Sub

                        End If
                    End If

                    ' Combo assembly and pizza assembly both return focus to the same
                    ' `cmbMontagem` control.
                    cadastro.Operadores.AbreTelaComboMontagem()

                    CarregaCombos(True, True)

                    cmbMontagem.Focus()

                Case btnAdicionaObservacao.Name

                    cadastro.Operadores.SetorPermissao = 15

                    If Not cadastro.Operadores.VerificaPerfil(False) Then

                        MsgBox("Sem permissão para acessar este formulário!", 16, "Cydarel")
                        Exit Sub

                    End If

                    cadastro.Operadores.AbreTelaCadastroObservacao()

                    CarregaCombos(True, True)

                    cmbGrupoObservacao.Focus()

            End Select

            ' Runs after every case that did not exit early, including a button name with no
            ' matching case.
            CarregaCombos(True, False)

        Catch ex As Exception
            ' Exceptions are recorded through `GravaErroGeral` and not rethrown, so callers
            ' continue as if the routine had finished. Every routine below follows the same
            ' pattern.
            utilitarios.GravaErroGeral(ex, 0, True)
        End Try

    End Sub

        Public Sub EsconderPaineis()

        Try


        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, 0, True)
        End Try

    End Sub

        ''' <summary>
        ''' Linear scan over row handles 0 to `RowCount - 1`, comparing each row's `codigo` cell to
        ''' the given text, ignoring case. The first match becomes the focused row and is scrolled
        ''' to the top. For example, with codes "10", "20", "30" and a search for "20", row 1 is
        ''' focused and shown first. If nothing matches, focus and scroll stay unchanged.
        ''' </summary>
        Sub FocarLinhaDaGrid(stringCodigoFoco As String)

        Try

            Dim idProduto As String = ""

            For i As Integer = 0 To grdViewProdutos.RowCount - 1

                idProduto = grdViewProdutos.GetRowCellValue(i, "codigo")

                If idProduto = stringCodigoFoco Then

                    grdViewProdutos.FocusedRowHandle = i
                    grdViewProdutos.TopRowIndex = i

                    Exit For

                End If
            Next

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, 0, True)
        End Try

    End Sub

        ''' <summary>
        ''' Without a criterion nothing happens. With an empty search box every product is loaded.
        ''' Otherwise the accent-stripped text is passed with the enum value that matches the
        ''' criterion's label.
        ''' </summary>
        Public Sub FiltrarGridPesquisa()

        Try

            If cmbCriterioPesquisa.Text = "" Then

                Exit Sub

            End If


            Dim stringDescricao As String = ""

            cadastro.Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja

            If txtdDescricaoPesquisa.Text = "" Then

                cadastro.Produtos.CarregaCadastroProdutosVendas(OpcaoPesquisaProduto.TODOS, "", True, False, True, True, 3, False, False)

                ' Clearing `DataSource` before reassigning makes the grid rebind even when
                ' `DtProdutos` is the same table object as before. `BestFitColumns` then resizes
                ' the columns to the new content.
                grdControlProdutos.DataSource = Nothing
                grdControlProdutos.DataSource = cadastro.Produtos.DtProdutos
                grdViewProdutos.BestFitColumns()

                Exit Sub

            End If

            ' Accents are removed from the search term for every criterion, including code, CFOP
            ' and NCM.
            stringDescricao = utilitarios.RemoveAcentuacao(txtdDescricaoPesquisa.Text, False, True, 0L, False, False, False, False, False)

            ' Labels must match the combo's item texts apart from case. An unmatched label loads
            ' nothing new, and the grid is rebound to whatever `DtProdutos` already held.
            Select Case cmbCriterioPesquisa.Text

                Case "Descrição"

                    cadastro.Produtos.CarregaCadastroProdutosVendas(OpcaoPesquisaProduto.DESCRICAO, stringDescricao, True, False, True, True, 3, False, False)

                Case "Código"

                    cadastro.Produtos.CarregaCadastroProdutosVendas(OpcaoPesquisaProduto.CODIGO, stringDescricao, True, False, True, True, 3, False, False)

                Case "Grupo"

                    cadastro.Produtos.CarregaCadastroProdutosVendas(OpcaoPesquisaProduto.GRUPO, stringDescricao, True, False, True, True, 3, False, False)

                Case "Subgrupo"

                    cadastro.Produtos.CarregaCadastroProdutosVendas(OpcaoPesquisaProduto.SUBGRUPO, stringDescricao, True, False, True, True, 3, False, False)

                Case "Setor de Impressão"

                    cadastro.Produtos.CarregaCadastroProdutosVendas(OpcaoPesquisaProduto.SETOR_IMPRESSAO, stringDescricao, True, False, True, True, 3, False, False)

                Case "Operador"

                    cadastro.Produtos.CarregaCadastroProdutosVendas(OpcaoPesquisaProduto.OPERADOR, stringDescricao, True, False, True, True, 3, False, False)

                Case "CFOP"

                    cadastro.Produtos.CarregaCadastroProdutosVendas(OpcaoPesquisaProduto.CFOP, stringDescricao, True, False, True, True, 3, False, False)

                Case "NCM"

                    cadastro.Produtos.CarregaCadastroProdutosVendas(OpcaoPesquisaProduto.NCM, stringDescricao, True, False, True, True, 3, False, False)


            End Select


            ' This null guard exists only on the filtered path; the "all products" branch above
            ' binds without it.
            If IsNothing(cadastro.Produtos.DtProdutos) Then

                Exit Sub

            End If

            grdControlProdutos.DataSource = Nothing
            grdControlProdutos.DataSource = cadastro.Produtos.DtProdutos
            grdViewProdutos.BestFitColumns()

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, 0, True)
        End Try

    End Sub

        ''' <summary>
        ''' An empty product code just clears the history grid. Otherwise store, log sector and
        ''' product code are set on `Produtos` before `CarregaGridHistorico` is called, because that
        ''' call reads them.
        ''' </summary>
        Sub CarregaGridHistorico()

        Try

            If txtCodigoProduto.Text = "" Then

                grdControlHistorico.DataSource = Nothing
                Exit Sub

            End If


            cadastro.Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            cadastro.Produtos.SetorOperacaoLog = SetorOperacaoLogEnum.CADASTRO_PRODUTOS.ToString
            cadastro.Produtos.DadosGerais.CodigoProduto = txtCodigoProduto.Text

            grdControlHistorico.DataSource = Nothing
            grdControlHistorico.DataSource = cadastro.Produtos.CarregaGridHistorico

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, 0, True)
        End Try

    End Sub

        ''' <summary>
        ''' A `sender` of `chkCombo` loads combo assembly titles; any other check loads pizza
        ''' assembly titles. Items are always cleared first, so a failed load leaves the list empty
        ''' rather than stale.
        ''' </summary>
        Sub HabilitarComboBoxDeMontagem(sender As DevExpress.XtraEditors.CheckEdit)

        Try

            cadastro.Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja

            'Carrega dados do combo de Montagem de Combos.
            If sender.Equals(chkCombo) Then

                cmbMontagem.Properties.Items.Clear()

                If cadastro.Produtos.CarregaDadosComboMontagem(True) Then

                    cmbMontagem.Properties.Items.AddRange(cadastro.Produtos.ListaDeTitulosComboMontagem)

                End If

            Else

                cmbMontagem.Properties.Items.Clear()

                If cadastro.Produtos.CarregaDadosPizzaMontagem(True) Then

                    cmbMontagem.Properties.Items.AddRange(cadastro.Produtos.ListaDeTiTuloPizzaMontagem)

                End If


            End If

            'Habilita ou desabilita o combobox caso os dois checks não estejam marcados.
            If Not chkCombo.Checked And Not chkPizza.Checked _
                Or chkCombo.CheckState = CheckState.Indeterminate _
                And chkPizza.CheckState = CheckState.Indeterminate Then

                cmbMontagem.Text = ""
                cmbMontagem.Enabled = False

            Else

                cmbMontagem.Text = ""
                cmbMontagem.Enabled = True

            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, 0, True)
        End Try

    End Sub

        ''' <summary>
        ''' Switches the third (grayed) state on or off for the nine option checks together.
        ''' `SelecaoDeCampos` passes `True` when more than one row is selected and `False`
        ''' otherwise.
        ''' </summary>
        Sub HabilitarCheckIntermediario(habilitar As Boolean)

        Try

            chkPizza.Properties.AllowGrayed = habilitar
            chkCombo.Properties.AllowGrayed = habilitar
            chkCobrarServico.Properties.AllowGrayed = habilitar
            chkEstoque.Properties.AllowGrayed = habilitar
            chkProducao.Properties.AllowGrayed = habilitar
            chkServico.Properties.AllowGrayed = habilitar
            chkEcommerce.Properties.AllowGrayed = habilitar
            chkProdutoBalanca.Properties.AllowGrayed = habilitar
            chkObservacao.Properties.AllowGrayed = habilitar

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, 0, True)
        End Try

    End Sub

        ''' <summary>
        ''' Only the `Checked` state enables the four scale fields and focuses the department code.
        ''' `Unchecked` and `Indeterminate` both disable them, but only `Unchecked` erases their
        ''' contents, so values survive an indeterminate state.
        ''' </summary>
        Sub HabilitarCamposBalanca()

        Try
            If chkProdutoBalanca.CheckState = CheckState.Checked Then

                txtCodigoDepartamento.Enabled = True
                txtCodigoEtiqueta.Enabled = True
                memReceitaInfoExtra.Enabled = True
                txtDiasVencimento.Enabled = True

                txtCodigoDepartamento.Focus()

            Else

                txtCodigoDepartamento.Enabled = False
                txtCodigoEtiqueta.Enabled = False
                memReceitaInfoExtra.Enabled = False
                txtDiasVencimento.Enabled = False

            End If

            If chkProdutoBalanca.CheckState = CheckState.Unchecked Then

                txtCodigoDepartamento.Text = ""
                txtCodigoEtiqueta.Text = ""
                memReceitaInfoExtra.Text = ""
                txtDiasVencimento.Text = ""

            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, 0, True)
        End Try

    End Sub

        Sub ExportarProdutosBalança()

        Try

            ' 36 combines the question icon (32) with Yes/No buttons (4), and `DefaultButton2`
            ' makes No the default. The export runs only when Yes is chosen.
            If MsgBox("Você confirma a exportação dos produtos?", 36 + MsgBoxStyle.DefaultButton2, "Cydarel") = MsgBoxResult.Yes Then

                cadastro.Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja

                ' A success message (style 64, information icon) is shown only when
                ' `ExportarDadosBalanca` returns `True`. A `False` result produces no message
                ' here.
                If cadastro.Produtos.ExportarDadosBalanca(OpcaoExportacaoBalancaEnum.TOLEDO_MGV5) Then

                    MsgBox("Produtos exportados com sucesso!", 64, "Cydarel")

                End If

            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, 0, True)
        End Try

    End Sub

        ''' <summary>
        ''' Fills every field of the shared `cadastro.Log` object and then calls `GravaLogSistema`.
        ''' The two optional arguments default to 0 when callers omit them. Each call overwrites
        ''' whatever the previous call left in those fields.
        ''' </summary>
        Sub GravarLog(descricaoOcorrencia As String, operacao As OperacoesFormularioEnum, Optional codigoReferencia As Long = 0, Optional idTransacao As Long = 0)

        Try

            cadastro.Log.Idloja = licenca.Cliente(0).DadosFiscais.IdLoja
            cadastro.Log.CodigoOperador = CodigoOperadorLogado
            cadastro.Log.NomeOperador = NomeOperadorLogado
            cadastro.Log.SetorOperacao = SetorOperacaoLogEnum.CADASTRO_PRODUTOS
            cadastro.Log.Acao = operacao
            cadastro.Log.DescricaoOperacao = descricaoOcorrencia
            cadastro.Log.CodigoReferencia = codigoReferencia
            cadastro.Log.GravaLogSistema(idTransacao)

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, 0, True)
        End Try

    End Sub

        ''' <summary>
        ''' Moves focus to the first input of the newly selected tab. Tabs not listed here leave
        ''' focus where it was.
        ''' </summary>
        Sub SelecaoTabCadastroProdutos()

        Try

            If tabCadastroProdutos.SelectedPage Is tabEcf Then

                cmbTributoEcf.Focus()

            ElseIf tabCadastroProdutos.SelectedPage Is tabNfceSat Then

                cmbGrupoFiscalNfceSat.Focus()

            ElseIf tabCadastroProdutos.SelectedPage Is tabIpi Then

                txtCodigoEnquadramentoLegal.Focus()

            ElseIf tabCadastroProdutos.SelectedPage Is tabNfe Then

                cmbGrupoFiscalNfe.Focus()

            ElseIf tabCadastroProdutos.SelectedPage Is tabEspeciais Then

                chkPizza.Focus()

            ElseIf tabCadastroProdutos.SelectedPage Is tabBalanca Then

                chkProdutoBalanca.Focus()

            ElseIf tabCadastroProdutos.SelectedPage Is tabHistorico Then

                tlViewHistorico.Focus()

            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, 0, True)
        End Try

    End Sub

        Sub SelecaoDeCampos()

        Try
            ' With more than one row selected, the fields that identify a single product are
            ' locked: code, description, fiscal text, IPI seal, EAN, barcode and image. The grayed
            ' check state is allowed before `ResetaCamposParaMultiSelecao` runs, and the form is
            ' placed in `ALTERAR` mode.
            If grdViewProdutos.SelectedRowsCount > 1 Then

                txtCodigoProduto.Enabled = False
                txtDescricaoProduto.Enabled = False
                txtTextoFiscal.Enabled = False
                txtCodigoSeloDeControleIpi.Enabled = False
                txtQuantidadeSeloControleIpi.Enabled = False
                txtCodigoEan.Enabled = False
                txtCodigoBarrasProduto.Enabled = False
                HabilitarCheckIntermediario(True)
                ResetaCamposParaMultiSelecao()
                pctImagemProduto.Enabled = False
                AcoesBotoesDoFormulario(OperacoesFormularioEnum.ALTERAR)

            Else

                ' Zero or one selected rows take this branch. It unlocks the fields, turns the
                ' grayed state off, and loads the focused row's data into the form.
                txtCodigoProduto.Enabled = True
                txtDescricaoProduto.Enabled = True
                pctImagemProduto.Enabled = True
                txtTextoFiscal.Enabled = True
                txtCodigoSeloDeControleIpi.Enabled = True
                txtQuantidadeSeloControleIpi.Enabled = True
                txtCodigoEan.Enabled = True
                txtCodigoBarrasProduto.Enabled = True
                pctImagemProduto.Enabled = True

                HabilitarCheckIntermediario(False)
                Call ObterDadosDaGridProdutos()

            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, 0, True)
        End Try
    End Sub


End Class
