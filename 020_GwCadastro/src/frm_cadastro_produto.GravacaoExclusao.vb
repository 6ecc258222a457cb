' Saves and deletes products for this registration form, switches its buttons between insert, edit
' and idle modes, and opens the photo, group and product-ordering dialogs. Gravar and
' AcoesBotoesDoFormulario share the acaoFormulario field: AcoesBotoesDoFormulario must set it
' first, because Gravar and VerificaPermissoes branch on it. Gravar and Excluir follow one
' pattern: show a progress item on the bar, disable the form, work through the grid's selected
' rows or else the code in txtCodigoProduto, then restore the form and reload the grid. Option
' Compare Text makes string comparisons here, such as the button names in CarregaFotoProduto,
' case-insensitive.
Option Compare Text

Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports GwEnum
Imports GwLicenca.Gw
Imports GwUtil
Imports CytaRio

Partial Public Class frm_cadastro_produto
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Rotinas"

    ''' <summary>
    ''' Saves the product in one of two ways, chosen by acaoFormulario. INSERIR saves the single
    ''' product whose code is in txtCodigoProduto. ALTERAR saves every selected grid row, or the
    ''' edited fields when no row is selected. Exceptions are logged, and the form is re-enabled.
    ''' </summary>
    Sub Gravar()
        Try

            Dim acao As String = ""
            Dim LinhasSelecionadas() As Integer = {}

            ' The store and operator are set on cadastro.Operadores before either branch runs, so
            ' every save in this call uses the same values.
            cadastro.Operadores.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            cadastro.Operadores.NomeCompleto = NomeOperadorLogado
            cadastro.Operadores.CodigoOperador = CodigoOperadorLogado

            If acaoFormulario = OperacoesFormularioEnum.INSERIR Then

                ' If the product cannot be loaded, the method returns here; in this branch no
                ' progress item has been shown and the form is still enabled, so nothing has to be
                ' restored.
                If CarregaDadosProduto(txtCodigoProduto.Text) = False Then : Exit Sub : End If

                ' Backslashes in the stored photo path become forward slashes, so "C:\fotos\1.jpg"
                ' is saved as "C:/fotos/1.jpg".
                cadastro.Produtos.DadosGerais.ImagemCaminho = Replace(SalvarFoto(), "\", "/")

                acao = "inserido"

                ' A log entry is written only when GravarProduto returns True. It records the
                ' code, description, action word and operator.
                If cadastro.Produtos.GravarProduto(False, 0) = True Then : GravarLog("Operação: O cadastro para o produto com o código " & CStr(cadastro.Produtos.DadosGerais.CodigoProduto) & " e descrição " & cadastro.Produtos.DadosGerais.DescricaoProduto & " foi " & acao & " pelo operador " & NomeOperadorLogado, acaoFormulario, cadastro.Produtos.DadosGerais.CodigoProduto, 0) : End If

            End If
            If acaoFormulario = OperacoesFormularioEnum.ALTERAR Then

                ' DefaultButton2 makes No the default button, so pressing Enter cancels the
                ' change.
                If MsgBox("Deseja alterar o(s) dado(s) do produto(s)", CType(MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, MsgBoxStyle), "Gw") = MsgBoxResult.No Then : Exit Sub : End If

                acao = "alterado"

                ' The progress counter starts at 1, and the form is disabled so that clicks cannot
                ' reach it while DoEvents pumps messages inside the loop.
                barEditCadastroProdutos.EditValue = 1
                barEditCadastroProdutos.EditWidth = 250
                barEditCadastroProdutos.AutoFillWidth = True
                barEditCadastroProdutos.Visibility = BarItemVisibility.Always
                Me.Enabled = False

                LinhasSelecionadas = grdViewProdutos.GetSelectedRows

                If LinhasSelecionadas.Length > 0 Then

                    For Each linha As Integer In LinhasSelecionadas

                        ' The counter is incremented before each row, so with three selected rows
                        ' it shows 2, 3 and 4.
                        barEditCadastroProdutos.EditValue += 1

                        ' DoEvents lets the bar item repaint between saves.
                        Application.DoEvents()

                        'Carrega Dados da Grid no Objeto
                        If CarregaDadosProduto(grdViewProdutos.GetRowCellValue(linha, "codigo")) = False Then : barEditCadastroProdutos.Visibility = BarItemVisibility.Never : Me.Enabled = True : Exit Sub : End If

                        If cadastro.Produtos.GravarProduto(False, 0) = True Then : GravarLog("Operação: O cadastro para o produto com o código " & CStr(cadastro.Produtos.DadosGerais.CodigoProduto) & " e descrição " & cadastro.Produtos.DadosGerais.DescricaoProduto & " foi " & acao & " pelo operador " & NomeOperadorLogado, acaoFormulario, cadastro.Produtos.DadosGerais.CodigoProduto, 0) : End If

                    Next

                    ' After a bulk edit the grid is reloaded and the fields are cleared, then
                    ' control falls through to the post-save prompt.
                    CarregaGridProdutos()
                    LimparControles(True)
                    SelecaoDeCampos()

                Else

                    ' With no grid selection the data comes from the form fields, so they are
                    ' validated first. Every exit path hides the progress item and re-enables the
                    ' form.
                    If VerificarCampos() = False Then
                        barEditCadastroProdutos.Visibility = BarItemVisibility.Never
                        Me.Enabled = True
                        Exit Sub
                    End If

                    If CarregaDadosProduto(txtCodigoProduto.Text) = False Then
                        barEditCadastroProdutos.Visibility = BarItemVisibility.Never
                        Me.Enabled = True
                        Exit Sub
                    End If

                    ' The edited single product gets its photo saved again, as on insert; the bulk
                    ' loop above does not touch photos.
                    cadastro.Produtos.DadosGerais.ImagemCaminho = Replace(SalvarFoto(), "\", "/")

                    If cadastro.Produtos.GravarProduto(False, 0) = True Then : GravarLog("Operação: O cadastro para o produto com o código " & CStr(cadastro.Produtos.DadosGerais.CodigoProduto) & " e descrição " & cadastro.Produtos.DadosGerais.DescricaoProduto & " foi " & acao & " pelo operador " & NomeOperadorLogado, acaoFormulario, cadastro.Produtos.DadosGerais.CodigoProduto, 0) : End If

                End If

            End If

#Region "Operações pós gravação"

            ' The form is restored before the modal prompt so the user can answer it.
            barEditCadastroProdutos.Visibility = BarItemVisibility.Never
            Me.Enabled = True

            ' Yes clears the fields for another entry. No refills the fields from the saved
            ' product. Both answers reload the grid and focus the row whose code is in
            ' txtCodigoProduto.
            If MessageBox.Show("Operação realizada com sucesso!" & vbNewLine & "Deseja gravar mais produtos?", "Gw", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = System.Windows.Forms.DialogResult.Yes Then

                CarregaGridProdutos()
                FocarLinhaDaGrid(txtCodigoProduto.Text)
                LimparControles(True)

            Else

                CarregaGridProdutos()
                FocarLinhaDaGrid(txtCodigoProduto.Text)
                PreencherCamposProdutoCadastrado(False)

            End If

#End Region

        Catch ex As Exception
            ' Undoes the progress and disabled state, which otherwise would leave the form locked
            ' after a failure partway through.
            barEditCadastroProdutos.Visibility = BarItemVisibility.Never
            Me.Enabled = True
            utilitarios.GravaErroGeral(ex, ModuloSistema.CADASTROS, True)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes every selected grid row, or the product in txtCodigoProduto when none is selected,
    ''' then reloads the product and history grids.
    ''' </summary>
    Sub Excluir()
        Try

            Dim LinhasSelecionadas() As Integer = {}

            ' This checks the button's state, which AcoesBotoesDoFormulario and VerificaPermissoes
            ' set, so calls made with the button disabled do nothing.
            If btnExcluir.Enabled = False Then : Exit Sub : End If
            If MsgBox("Deseja excluir este(s) produto(s)?", CType(MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, MsgBoxStyle)) = MsgBoxResult.No Then : Exit Sub : End If

            ' Store and operator go onto cadastro.Produtos here, whereas Gravar sets them on
            ' cadastro.Operadores.
            cadastro.Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            cadastro.Produtos.NomeOperadorLogado = NomeOperadorLogado
            cadastro.Produtos.CodigoOperadorLogado = CodigoOperadorLogado

            barEditCadastroProdutos.EditValue = 1
            barEditCadastroProdutos.EditWidth = 250
            barEditCadastroProdutos.AutoFillWidth = True
            barEditCadastroProdutos.Visibility = BarItemVisibility.Always
            Me.Enabled = False

            LinhasSelecionadas = grdViewProdutos.GetSelectedRows()

            If LinhasSelecionadas.Length > 0 Then


                For x As Integer = 0 To LinhasSelecionadas.Length - 1

                    ' The counter is x + 1, so it reads 1, 2, 3 for three rows.
                    barEditCadastroProdutos.EditValue = x + 1

                    Application.DoEvents()

                    Dim Produto As DataRow = grdViewProdutos.GetDataRow(LinhasSelecionadas(x))

                    ' GetDataRow returns Nothing for a handle with no data row behind it. The loop
                    ' then stops with the UI restored; earlier deletions remain.
                    If IsNothing(Produto) Then
                        barEditCadastroProdutos.Visibility = BarItemVisibility.Never
                        Me.Enabled = True
                        Exit Sub
                    End If

                    ' The cell value is converted to Double; a value that cannot convert throws
                    ' and ends in the Catch block.
                    cadastro.Produtos.DadosGerais.CodigoProduto = CType(Produto("codigo"), Double)
                    cadastro.Produtos.ExcluirProduto()

                Next

            Else

                ' An empty or non-numeric code makes this conversion throw, which is handled by
                ' the Catch block.
                cadastro.Produtos.DadosGerais.CodigoProduto = CType(txtCodigoProduto.Text, Double)
                cadastro.Produtos.ExcluirProduto()

            End If

            barEditCadastroProdutos.Visibility = BarItemVisibility.Never
            Me.Enabled = True

            CarregaGridProdutos()
            CarregaGridHistorico()
            SelecaoDeCampos()
            LimparControles(True)

            MsgBox("O produto foi excluído com sucesso!", CType(MsgBoxStyle.OkOnly + MsgBoxStyle.Information, MsgBoxStyle), "Gw")

        Catch ex As Exception
            barEditCadastroProdutos.Visibility = BarItemVisibility.Never
            Me.Enabled = True
            utilitarios.GravaErroGeral(ex, ModuloSistema.CADASTROS, True)
        End Try
    End Sub

    ''' <summary>
    ''' Stores the mode in acaoFormulario, then sets captions, icons and enabled flags for it.
    ''' VerificaPermissoes runs last so that profile restrictions can switch off buttons enabled
    ''' here.
    ''' </summary>
    Sub AcoesBotoesDoFormulario(ByVal opcao As OperacoesFormularioEnum)
        Try

            acaoFormulario = opcao

            Select Case opcao

                Case OperacoesFormularioEnum.INSERIR
                    btnNovo.Caption = "Cancelar" & vbNewLine & "(F3)"
                    btnGravar.Enabled = True
                    btnGravar.Caption = "Inserir" & vbNewLine & "(F5)"
                    btnGravar.ImageOptions.LargeImage = My.Resources.save
                    btnExcluir.Enabled = False
                    pctImagemProduto.Enabled = True
                    btnCamera.Enabled = True
                    btnExcluirFoto.Enabled = True
                    btnAbrirCaminhoFoto.Enabled = True
                    btnGrupoSubgrupo.Enabled = True

                Case OperacoesFormularioEnum.ALTERAR
                    btnNovo.Caption = "Cancelar" & vbNewLine & "(F3)"
                    btnGravar.Enabled = True
                    btnGravar.Caption = "Alterar" & vbNewLine & "(F5)"
                    btnGravar.ImageOptions.LargeImage = My.Resources.edit
                    btnExcluir.Enabled = True
                    pctImagemProduto.Enabled = True
                    btnCamera.Enabled = True
                    btnExcluirFoto.Enabled = True
                    btnAbrirCaminhoFoto.Enabled = True
                    btnGrupoSubgrupo.Enabled = True

                Case OperacoesFormularioEnum.CANCELAR
                    btnNovo.Caption = "Novo" & vbNewLine & "(F3)"
                    btnGravar.Caption = "Inserir" & vbNewLine & "(F5)"
                    btnGravar.ImageOptions.LargeImage = My.Resources.save
                    btnGravar.Enabled = False
                    btnExcluir.Enabled = False
                    pctImagemProduto.Enabled = False
                    btnCamera.Enabled = False
                    btnExcluirFoto.Enabled = False
                    btnAbrirCaminhoFoto.Enabled = False
                    btnGrupoSubgrupo.Enabled = False
                    ' Only cancelling hides the panels; the other modes leave them as they are.
                    EsconderPaineis()

            End Select

            VerificaPermissoes()

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.CADASTROS, True)
        End Try
    End Sub

    ''' <summary>
    ''' This can only disable buttons, never enable them. For example, with PerfilEditar False in
    ''' ALTERAR, btnGravar ends disabled even though AcoesBotoesDoFormulario enabled it.
    ''' PerfilExcluir False disables delete in every mode.
    ''' </summary>
    Sub VerificaPermissoes()
        Try

            If PerfilGravar = False And acaoFormulario = OperacoesFormularioEnum.INSERIR Then : btnGravar.Enabled = False : End If
            If PerfilExcluir = False Then : btnExcluir.Enabled = False : End If
            If PerfilEditar = False And acaoFormulario = OperacoesFormularioEnum.ALTERAR Then : btnGravar.Enabled = False : End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.CADASTROS, True)
        End Try
    End Sub

    ''' <summary>
    ''' The New button toggles modes: from CANCELAR it enters INSERIR and focuses the code box; from
    ''' INSERIR or ALTERAR it returns to CANCELAR. In every case it clears the fields and the grid
    ''' selection, so a later Gravar in ALTERAR does not pick up an old selection.
    ''' </summary>
    Sub Novo()
        Try

            If acaoFormulario = OperacoesFormularioEnum.CANCELAR Then
                AcoesBotoesDoFormulario(OperacoesFormularioEnum.INSERIR)
                txtCodigoProduto.Focus()
                grdViewProdutos.ClearColumnsFilter()
            ElseIf (acaoFormulario = OperacoesFormularioEnum.INSERIR) Or (acaoFormulario = OperacoesFormularioEnum.ALTERAR) Then
                AcoesBotoesDoFormulario(OperacoesFormularioEnum.CANCELAR)
                grdViewProdutos.ClearColumnsFilter()
            End If

            LimparControles(True)
            grdViewProdutos.ClearSelection()

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.CADASTROS, True)
        End Try
    End Sub

#End Region

#Region "Helper - Auxiliares"

    ''' <summary>
    ''' Chooses the action by comparing the clicked button's Name with each photo button's name. A
    ''' camera dialog that returns no image leaves the current picture unchanged.
    ''' </summary>
    Sub CarregaFotoProduto(ByVal NomeBotao As String)
        Try

            Dim TakePictureDialog As New DevExpress.XtraEditors.Camera.TakePictureDialog

            Select Case NomeBotao

                Case btnAbrirCaminhoFoto.Name
                    AbrirFoto()
                Case btnCamera.Name
                    TakePictureDialog.ShowDialog()
                    If IsNothing(TakePictureDialog.Image) Then : Exit Sub : End If
                    pctImagemProduto.Image = TakePictureDialog.Image
                Case btnExcluirFoto.Name
                    pctImagemProduto.Image = Nothing

            End Select

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.CADASTROS, True)
        End Try
    End Sub

    ''' <summary>
    ''' Errors here are shown in a message box instead of being logged like the other routines.
    ''' </summary>
    Sub AbrirFoto()
        Try

            Dim image As System.Windows.Forms.OpenFileDialog = New OpenFileDialog()
            image.Filter = ("JPEG files (*.jpg;*.jpeg;*.png;*.bmp)|*.jpg;*.jpeg;*.png;*.bmp")
            image.FilterIndex = 2
            image.RestoreDirectory = True
            If ((image.ShowDialog() = System.Windows.Forms.DialogResult.OK)) Then

                ' LoadAsync loads the file in the background, so the picture box may not hold the
                ' image yet when this method returns.
                pctImagemProduto.LoadAsync(image.FileName)

            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message, "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' The selection form is created once and reused. After it closes, the group and subgroup are
    ''' copied only if non-empty, so closing it without a choice keeps the current values.
    ''' </summary>
    Sub AbreTelaSelecaoGrupoSubgrupo()
        Try

            If IsNothing(form_cadastro_grupo_subgrupo_selecao) Then : form_cadastro_grupo_subgrupo_selecao = New GwCadastro.frm_cadastro_grupo_subgrupo_selecao : End If

            form_cadastro_grupo_subgrupo_selecao.idLojaCadastro = licenca.Cliente(0).DadosFiscais.IdLoja
            form_cadastro_grupo_subgrupo_selecao.CodigoOperadorLogado = CodigoOperadorLogado

            form_cadastro_grupo_subgrupo_selecao.ShowDialog()

            If form_cadastro_grupo_subgrupo_selecao.txtGrupo.Text <> "" Then : txtGrupoProduto.Text = form_cadastro_grupo_subgrupo_selecao.txtGrupo.Text : End If
            If form_cadastro_grupo_subgrupo_selecao.txtSubgrupo.Text <> "" Then : txtSubgrupoProduto.Text = form_cadastro_grupo_subgrupo_selecao.txtSubgrupo.Text : End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.CADASTROS, True)
        End Try
    End Sub

    ''' <summary>
    ''' Does nothing while the ordering button is disabled. It reuses one ordering form, passes it
    ''' this form's permissions, operator and store, and then shows it modally.
    ''' </summary>
    Sub AbreTelaProdutoOrdenacao()
        Try
            If btnOdenarProduto.Enabled = False Then : Exit Sub : End If

            If IsNothing(form_cadastro_produto_ordenacao) = True Then : form_cadastro_produto_ordenacao = New frm_cadastro_produto_ordenacao : End If

            form_cadastro_produto_ordenacao.StartPosition = FormStartPosition.CenterScreen
            form_cadastro_produto_ordenacao.WindowState = FormWindowState.Normal

            cadastro.Operadores.AjustarTelaCheia(form_cadastro_produto_ordenacao)
            form_cadastro_produto_ordenacao.PerfiLGravar = Me.PerfilGravar
            form_cadastro_produto_ordenacao.PerfilEditar = Me.PerfilEditar
            form_cadastro_produto_ordenacao.NomeOperadorLogado = Me.NomeOperadorLogado
            form_cadastro_produto_ordenacao.CodigoOperadorLogado = Me.CodigoOperadorLogado
            form_cadastro_produto_ordenacao.idLojaCadastro = Me.idLojaCadastro

            form_cadastro_produto_ordenacao.ShowDialog()


        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.CADASTROS, True)
        End Try
    End Sub

#End Region


End Class
