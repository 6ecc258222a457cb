' Code for the product registration form that blanks the editor for editing several products at
' once, opens the digital menu screens, validates the fields before a save, and writes the product
' photo to a local JPEG. VerificarCampos stops at the first rule that fails. It shows a message,
' switches to the tab holding the field, focuses it and returns False. It also normalizes the
' price and e-commerce fields. SalvarFoto needs a numeric product code and a loaded image, and
' VerificarCampos checks both of these first. Option Compare Text makes every string "=" and "<>"
' here case-insensitive.
Option Compare Text

Imports GwLicenca
Imports CytaRio
Imports System.Drawing.Drawing2D
Partial Public Class frm_cadastro_produto
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Botões da Tela Cadastro de Produtos"

    ''' <summary>
    ''' Blanks every text and combo field and sets each checkbox to Indeterminate, so the form shows
    ''' neither on nor off instead of one product's values. The photo buttons and the assembly combo
    ''' are disabled in this state.
    ''' </summary>
    Public Sub ResetaCamposParaMultiSelecao()

        Try
            txtCodigoProduto.Text = ""
            txtDescricaoProduto.Text = ""
            txtPrecoProduto.Text = ""
            pctImagemProduto.Image = Nothing
            txtGrupoProduto.Text = ""
            txtSubgrupoProduto.Text = ""
            txtTempoDePreparo.Text = ""
            txtCodigoBarrasProduto.Text = ""
            cmbSetorImpressao.Text = ""
            cmbGrupoObservacao.Text = ""

            cmbUnidadeDeVenda.Text = ""

            btnAbrirCaminhoFoto.Enabled = False
            btnCamera.Enabled = False
            btnExcluirFoto.Enabled = False
            chkCobrarServico.CheckState = CheckState.Indeterminate
            chkEcommerce.CheckState = CheckState.Indeterminate
            chkServico.CheckState = CheckState.Indeterminate
            chkProducao.CheckState = CheckState.Indeterminate
            chkEstoque.CheckState = CheckState.Indeterminate
            chkObservacao.CheckState = CheckState.Indeterminate

            cmbGrupoFiscalNfceSat.Text = ""
            cmbCfopNfceSat.Text = ""
            txtCodigoNcm.Text = ""
            cmbCodigoCest.Text = ""
            cmbOrigemDaMercadoria.Text = ""
            txtTextoFiscal.Text = ""

            cmbTributoEcf.Text = ""
            txtAliquotaEcf.Text = ""
            cmbIatEcf.Text = ""
            cmbIpttEcf.Text = ""

            txtCodigoEnquadramentoLegal.Text = ""
            cmbCategoriaIpi.Text = ""
            txtClasseEnquadramentoIpi.Text = ""
            txtCnpjProdutorIpi.Text = ""
            txtCodigoSeloDeControleIpi.Text = ""
            txtQuantidadeSeloControleIpi.Text = ""
            cmbIndicadorEscalaRelevanteIpi.Text = ""
            txtCnpjFabricanteMercadoriaIpi.Text = ""
            txtCodigoBeneficioFiscal.Text = ""

            cmbGrupoFiscalNfe.Text = ""
            txtCodigoEan.Text = ""
            chkPizza.CheckState = CheckState.Indeterminate
            chkCombo.CheckState = CheckState.Indeterminate
            cmbMontagem.Text = ""
            cmbAdicionais.Text = ""
            cmbObrigatorios.Text = ""
            chkProdutoBalanca.CheckState = CheckState.Indeterminate
            txtCodigoDepartamento.Text = ""
            txtDiasVencimento.Text = ""
            txtCodigoEtiqueta.Text = ""
            memReceitaInfoExtra.Text = ""

            cmbMontagem.Enabled = False

        Catch ex As Exception
            ' Any exception is only logged through GravaErroGeral, so a partial reset can leave
            ' some fields uncleared without warning.
            utilitarios.GravaErroGeral(ex, 0, True)
        End Try


    End Sub
    Public Sub HabitaCampoEcommerce()
        Try
            tabEcommerce.Enabled = True
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, 0, True)
        End Try
    End Sub
    ''' <summary>
    ''' Creates the dialog only when the shared variable holds none, shows it modally, then disposes
    ''' it and sets the variable to Nothing so the next call builds a fresh instance.
    ''' </summary>
    Public Sub CardapioDigital()

        Try
            If IsNothing(form_produtos_cardapio_digital) Then form_produtos_cardapio_digital = New frm_produtos_cardapio_digital
            form_produtos_cardapio_digital.ShowDialog()
            form_produtos_cardapio_digital.Dispose()
            form_produtos_cardapio_digital = Nothing
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, 0, True)
        End Try

    End Sub
    ''' <summary>
    ''' The logged-in operator and store must be copied onto cadastro.Produtos before
    ''' AbreCardapioDigitalSetor runs, because that call reads from the same object.
    ''' </summary>
    Public Sub CardapioSetor()
        Try
            cadastro.Produtos.CodigoOperadorLogado = CodigoOperadorLogado
            cadastro.Produtos.NomeOperadorLogado = NomeOperadorLogado
            cadastro.Produtos.IdLoja = idLojaCadastro
            cadastro.Produtos.AbreCardapioDigitalSetor()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, 0, True)
        End Try
    End Sub
    ''' <summary>
    ''' Rules run in a fixed order. Hard failures return False at once. The NCM, fiscal group, CFOP
    ''' and CEST checks only ask Yes/No with No as the default button, so pressing Enter cancels the
    ''' save. An unexpected exception is logged and also returns False.
    ''' </summary>
    Public Function VerificarCampos() As Boolean

        Try
            Dim dtNcm As New DataTable
            If txtCodigoProduto.Text = "" Then
                MessageBox.Show("Preencha o código do produto!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtCodigoProduto.Focus()
                Return False
            End If
            If Not IsNumeric(txtCodigoProduto.Text) Then
                MsgBox("Código do produto é inválido!", MsgBoxStyle.Exclamation, "Cydarel")
                txtCodigoProduto.Focus()
                Return False
            End If
            If txtDescricaoProduto.Text = "" Then
                MsgBox("Descrição do produto é inválida!", MsgBoxStyle.Exclamation, "Cydarel")
                txtDescricaoProduto.Focus()
                Return False
            End If
            ' A non-numeric price is replaced with "0,00" instead of being rejected. This is what
            ' lets the later CDbl on the price work on a numeric string.
            If Not IsNumeric(txtPrecoProduto.Text) Then
                txtPrecoProduto.Text = "0,00"
            End If
            If txtGrupoProduto.Text = "" Then
                MsgBox("Defina um grupo e subgrupo para o produto!", MsgBoxStyle.Exclamation, "Cydarel")
                btnGrupoSubgrupo.Focus()
                Return False
            End If
            If cmbOrigemDaMercadoria.Text = "" Then
                MsgBox("Selecione a origem da mercadoria!", MsgBoxStyle.Exclamation, "Cydarel")
                tabCadastroProdutos.SelectedPage = tabNfceSat
                cmbOrigemDaMercadoria.Focus()
                Return False
            End If
            ' An empty NCM is accepted only if the user answers Yes, and it then skips the lookup
            ' below. A filled NCM must return at least one row from VerificaNcmExistente.
            If txtCodigoNcm.Text = "" Then
                If MsgBox("Código Ncm não foi informado, deseja continuar?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Question, "Cydarel") = MsgBoxResult.No Then
                    tabCadastroProdutos.SelectedPage = tabNfceSat
                    txtCodigoNcm.Focus()
                    Return False
                End If
            End If
            If txtCodigoNcm.Text <> "" Then
                cadastro.Produtos.Ncm.CodigoNcm = txtCodigoNcm.Text
                dtNcm = cadastro.Produtos.Ncm.VerificaNcmExistente
                If dtNcm.Rows.Count <= 0 Then
                    MsgBox("Código Ncm inválido!", MsgBoxStyle.Exclamation, "Cydarel")
                    tabCadastroProdutos.SelectedPage = tabNfceSat
                    txtCodigoNcm.Focus()
                    Return False
                End If
            End If
            If cmbGrupoFiscalNfceSat.Text = "" Then
                If MsgBox("Grupo fiscal não foi selecionado, deseja continuar?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Question, "Cydarel") = MsgBoxResult.No Then
                    tabCadastroProdutos.SelectedPage = tabNfceSat
                    cmbGrupoFiscalNfceSat.Focus()
                    Return False
                End If
            End If
            If cmbCfopNfceSat.Text = "" Then
                If MsgBox("Código Cfop não foi informado, deseja continuar?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Question, "Cydarel") = MsgBoxResult.No Then
                    tabCadastroProdutos.SelectedPage = tabNfceSat
                    cmbCfopNfceSat.Focus()
                    Return False
                End If
            End If
            If cmbCodigoCest.Text = "" Then
                If MsgBox("Código Cest não foi informado, deseja continuar?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Question, "Cydarel") = MsgBoxResult.No Then
                    tabCadastroProdutos.SelectedPage = tabNfceSat
                    cmbCodigoCest.Focus()
                    Return False
                End If
            End If
            ' When the indicator is "N", an empty manufacturer CNPJ is rejected here and an
            ' invalid one by the next block. For any other indicator, the third block still
            ' validates a CNPJ whenever one is typed. The text match ignores case because of
            ' Option Compare Text.
            If cmbIndicadorEscalaRelevanteIpi.Text = "N - Produzido em Escala NÃO Relevante" And txtCnpjFabricanteMercadoriaIpi.Text = "" Then
                MsgBox("CNPJ do Fabricante não foi informado!", MsgBoxStyle.Exclamation, "Cydarel")
                tabCadastroProdutos.SelectedPage = tabIpi
                txtCnpjFabricanteMercadoriaIpi.Focus()
                Return False
            End If
            If cmbIndicadorEscalaRelevanteIpi.Text = "N - Produzido em Escala NÃO Relevante" Then
                If Not utilitarios.ValidacaoCPFCNPJ(txtCnpjFabricanteMercadoriaIpi.Text) Then
                    MsgBox("CNPJ do Fabricante não é válido!", MsgBoxStyle.Exclamation, "Cydarel")
                    tabCadastroProdutos.SelectedPage = tabIpi
                    txtCnpjFabricanteMercadoriaIpi.Focus()
                    Return False
                End If
            End If
            If txtCnpjFabricanteMercadoriaIpi.Text <> "" Then
                If Not utilitarios.ValidacaoCPFCNPJ(txtCnpjFabricanteMercadoriaIpi.Text) Then
                    MessageBox.Show("CNPJ do Fabricante da mercadoria inválido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    tabCadastroProdutos.SelectedPage = tabIpi
                    txtCnpjFabricanteMercadoriaIpi.Focus()
                    Return False
                End If
            End If
            If txtCnpjProdutorIpi.Text <> "" Then
                If Not utilitarios.ValidacaoCPFCNPJ(txtCnpjProdutorIpi.Text) Then
                    MessageBox.Show("CNPJ do produtor inválido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    tabCadastroProdutos.SelectedPage = tabIpi
                    txtCnpjProdutorIpi.Focus()
                    Return False
                End If
            End If
            ' Saving is blocked while the picture box is still loading, since SalvarFoto would
            ' otherwise have no finished image to write.
            If pctImagemProduto.LoadInProgress = True Then
                MsgBox("Aguarde... Carregando foto do produto. Tente novamente após a imagem ser carregada!", MsgBoxStyle.Critical, "Cydarel")
                pctImagemProduto.Focus()
                Return False
            End If
            ' Pizza and combo products both need an assembly group. The same combo is checked for
            ' each, so one selection satisfies both.
            If chkPizza.Checked = True And cmbMontagem.Text = "" Then
                MsgBox("Por favor selecione um grupo de montagem para a Pizza!", MsgBoxStyle.Exclamation, "Cydarel")
                tabCadastroProdutos.SelectedPage = tabEspeciais
                cmbMontagem.Focus()
                Return False
            End If
            If chkCombo.Checked = True And cmbMontagem.Text = "" Then
                MsgBox("Por favor selecione um grupo de montagem para o Combo!", MsgBoxStyle.Exclamation, "Cydarel")
                tabCadastroProdutos.SelectedPage = tabEspeciais
                cmbMontagem.Focus()
                Return False
            End If
            ' An observation item must be free. Example: price "5,00" with Observação checked is
            ' rejected, while a price of 0 passes.
            If chkObservacao.Checked = True And CDbl(txtPrecoProduto.Text) > 0 Then
                MsgBox("Produto com valor não pode ser marcado como observação!", MsgBoxStyle.Exclamation, "Cydarel")
                chkObservacao.Focus()
                Return False
            End If
            ' The e-commerce fields never fail validation; they are only cleaned. Descriptions are
            ' trimmed, and a non-numeric or negative price becomes "0". For example, "-3" or "abc"
            ' is stored as "0".
            txtEcommerceDescricao.Text = Trim(txtEcommerceDescricao.Text)
            If Not IsNumeric(txtEcommercePrecoVenda.Text) Then txtEcommercePrecoVenda.Text = "0"
            If CDec(txtEcommercePrecoVenda.Text) < 0 Then txtEcommercePrecoVenda.Text = "0"
            txtEcommerceDescritivo.Text = Trim(txtEcommerceDescritivo.Text)
            Return True

        Catch ex As Exception

            utilitarios.GravaErroGeral(ex, 0, True)
            Return False

        End Try

    End Function
    ''' <summary>
    ''' Writes the current picture to TempImg under the program folder and returns the relative path
    ''' to record for the product. It returns "" when the code is not numeric or there is no image,
    ''' and Nothing on any exception. Callers can tell "no photo" apart from "failed".
    ''' </summary>
    Public Function SalvarFoto() As String

        Try
            If Not IsNumeric(txtCodigoProduto.Text) Then
                Return ""
            ElseIf IsNothing(pctImagemProduto.Image) Then
                Return ""
            End If


            ' The file name is the product code followed directly by the store id from the
            ' licence. Example: code 123 with IdLoja 7 gives TempImg\1237.jpg.
            Dim caminhoImagem As String = Application.StartupPath & "\TempImg\" & txtCodigoProduto.Text & licenca.Cliente(0).DadosFiscais.IdLoja & ".jpg"


            ' Any previous file with the same name is deleted first, so the save below writes a
            ' new file in its place.
            If IO.File.Exists(caminhoImagem) Then
                IO.File.Delete(caminhoImagem)
            End If
            pctImagemProduto.Image.Save(caminhoImagem)

            Dim f As IO.FileInfo
            f = New IO.FileInfo(caminhoImagem)

            ' When the saved file is over 300000 bytes, the picture box image itself is replaced
            ' by the output of ImagemReduzTamanhoArquivo (argument 25), and the file is written
            ' again. Only one reduction pass is made, and the new size is not checked again.
            If f.Length > 300000 Then
                pctImagemProduto.Image = utilitarios.ImagemReduzTamanhoArquivo(pctImagemProduto.Image, 25, InterpolationMode.Default)
                If IO.File.Exists(caminhoImagem) Then
                    IO.File.Delete(caminhoImagem)
                End If
                pctImagemProduto.Image.Save(caminhoImagem)
            End If

            ' The returned path uses the folder imagens\produtos with the same code+store name. It
            ' is not the TempImg path written above, so whatever stores or copies the photo must
            ' map between the two.
            Return "imagens\produtos\" & txtCodigoProduto.Text & licenca.Cliente(0).DadosFiscais.IdLoja & ".jpg"
        Catch ex As Exception
            ' Unlike the other methods, exceptions here are not logged; the caller only receives
            ' Nothing.
            Return Nothing
        End Try

    End Function




#End Region

End Class
