' Event handlers for the product registration form. They filter keystrokes in numeric fields
' through shared helpers and turn Enter and F2 into shortcuts that save, filter, switch tabs or
' open selection screens. They also keep the pizza and combo options mutually exclusive, and
' enable the scale option only for units the shared `cadastro` object reports as fractional. Each
' handler delegates its real work to form or utility methods.
Imports DevExpress.XtraEditors

Partial Public Class frm_cadastro_produto
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Instâncias"
#End Region

#Region "Ipi"
    Private Sub txtCnpjFabricanteMercadoriaIpi_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCnpjFabricanteMercadoriaIpi.KeyPress
        PermiteApenasNumerosEBackSpace(e, False)
    End Sub
    Private Sub txtQuantidadeSeloControleIpi_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtQuantidadeSeloControleIpi.KeyPress
        PermiteApenasNumerosEBackSpace(e, False)
    End Sub
#End Region

#Region "Campos"
    Private Sub txtCodigoProduto_TextChanged(sender As Object, e As EventArgs) Handles txtCodigoProduto.TextChanged
        ' Runs on every text change, so each typed character triggers a new attempt to fill the
        ' form from a registered product.
        PreencherCamposProdutoCadastrado(True)
    End Sub
    Private Sub txtdDescricaoPesquisa_KeyDown(sender As Object, e As KeyEventArgs) Handles txtdDescricaoPesquisa.KeyDown
        If e.KeyCode = Keys.Enter Then
            FiltrarGridPesquisa()
        End If
    End Sub
    Private Sub txtTempoDePreparo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTempoDePreparo.KeyPress
        PermiteApenasNumerosEBackSpace(e, False)
    End Sub
    Private Sub txtCodigoBeneficioFiscal_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodigoBeneficioFiscal.KeyDown
    End Sub
    Private Sub txtTextoFiscal_KeyDown(sender As Object, e As KeyEventArgs) Handles txtTextoFiscal.KeyDown
        ' `KeyData` includes modifier keys, so only a plain Enter saves. Shift+Enter yields
        ' `Keys.Enter Or Keys.Shift` and does not match.
        If e.KeyData = Keys.Enter Then
            Gravar()
        End If
    End Sub
    Private Sub txtDiasVencimento_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtDiasVencimento.KeyPress
        PermiteApenasNumerosEBackSpace(e, False)
    End Sub
    Private Sub txtCodigoDepartamento_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodigoDepartamento.KeyPress
        PermiteApenasNumerosEBackSpace(e, False)
    End Sub
    Private Sub txtCodigoEtiqueta_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodigoEtiqueta.KeyPress
        PermiteApenasNumerosEBackSpace(e, False)
    End Sub
    Private Sub txtGrupoProduto_KeyDown(sender As Object, e As KeyEventArgs) Handles txtGrupoProduto.KeyDown
        If e.KeyCode = Keys.F2 Then
            AbreTelaSelecaoGrupoSubgrupo()
        End If
    End Sub
    Private Sub txtAliquotaEcf_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtAliquotaEcf.KeyPress
        utilitarios.PermiteApenasNumerosEBackSpace(e, True, False)
    End Sub
#End Region

#Region "NFC e NF-e"
    Private Sub chkProdutoBalanca_CheckStateChanged(sender As Object, e As EventArgs) Handles chkProdutoBalanca.CheckStateChanged
        HabilitarCamposBalanca()
    End Sub
    Private Sub chkEstoque_KeyDown(sender As Object, e As KeyEventArgs) Handles chkEstoque.KeyDown
        ' Enter on the stock checkbox acts as a jump. It moves to the NFC-e/SAT tab and puts the
        ' cursor on that tab's fiscal group combo.
        If e.KeyCode = Keys.Enter Then
            tabCadastroProdutos.SelectedPage = tabNfceSat
            cmbGrupoFiscalNfceSat.Focus()
        End If
    End Sub

    Private Sub chkPizza_CheckStateChanged(sender As Object, e As EventArgs) Handles chkPizza.CheckStateChanged
        Dim chk As CheckEdit
        chk = TryCast(sender, CheckEdit)

        ' When both options are indeterminate, nothing is changed and the current enabled state of
        ' `cmbMontagem` is kept.
        If chk.CheckState = CheckState.Indeterminate And chkCombo.CheckState = CheckState.Indeterminate Then
            Exit Sub
        End If

        If chk.Checked = True Then
            Me.HabilitarComboBoxDeMontagem(chk)
            ' Unchecking the combo option raises its own `CheckStateChanged`. That handler sees
            ' pizza still checked, so it leaves `cmbMontagem` enabled.
            chkCombo.Checked = False
            Exit Sub
        End If

        ' `Checked = Not True` is a comparison with False. The assembly combo is disabled only
        ' when neither option is checked.
        If chk.Checked = Not True And chkCombo.Checked = Not True Then
            Me.cmbMontagem.Enabled = False
        End If

    End Sub
    Private Sub chkCombo_CheckStateChanged(sender As Object, e As EventArgs) Handles chkCombo.CheckStateChanged
        Dim chk As CheckEdit
        chk = TryCast(sender, CheckEdit)

        If chk.CheckState = CheckState.Indeterminate And chkPizza.CheckState = CheckState.Indeterminate Then
            Exit Sub
        End If

        If chk.Checked = True Then
            ' Unchecking pizza first runs the pizza handler. Combo is already checked at that
            ' point, so `cmbMontagem` is not disabled before it is enabled again for this
            ' checkbox.
            chkPizza.Checked = False
            Me.HabilitarComboBoxDeMontagem(chk)
            Exit Sub
        End If

        If chk.Checked = Not True And chkPizza.Checked = Not True Then
            Me.cmbMontagem.Enabled = False
        End If
    End Sub
    Private Sub cmbIpttEcf_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbIpttEcf.KeyDown
        ' Compared by `KeyData`, so only Enter without modifiers moves to the IPI tab.
        If e.KeyData = Keys.Enter Then
            tabCadastroProdutos.SelectedPage = tabIpi
        End If
    End Sub
    Private Sub cmbGrupoFiscalNfe_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyData = Keys.Enter Then
            tabEspeciais.Select()
        End If
        chkPizza.Focus()
    End Sub
#End Region

#Region "Abas"
    Private Sub cmbObrigatorios_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbObrigatorios.KeyDown
    End Sub
    Private Sub cmbCodigoCest_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbCodigoCest.KeyPress
        utilitarios.PermiteApenasNumerosEBackSpace(e, False, False)
    End Sub
#End Region

#Region "combos"
    Private Sub cmbUnidadeDeVenda_SelectedValueChanged(sender As Object, e As EventArgs) Handles cmbUnidadeDeVenda.SelectedValueChanged
        Dim cmb As ComboBoxEdit

        cmb = TryCast(sender, ComboBoxEdit)
        If IsNothing(cmb) Then Exit Sub
        ' Loads the selected unit and the store id of the first licensed client into the shared
        ' unit object before asking whether that unit is fractional.
        cadastro.Produtos.UnidadeCadastro.Unidade = CType(cmb.SelectedItem, String)
        cadastro.Produtos.UnidadeCadastro.IdLoja = CInt(licenca.Cliente.Item(0).DadosFiscais.IdLoja)

        ' Example: if `VerificaUnidadeFracionada` returns False for the chosen unit, the scale
        ' checkbox is disabled.
        chkProdutoBalanca.Enabled = cadastro.Produtos.UnidadeCadastro.VerificaUnidadeFracionada()

        If Not chkProdutoBalanca.Enabled Then
            ' Clearing the check raises `chkProdutoBalanca_CheckStateChanged` when the state
            ' actually changes. That handler reruns `HabilitarCamposBalanca`, so a disabled scale
            ' option cannot leave scale fields active.
            chkProdutoBalanca.Checked = False
        End If
    End Sub
#End Region

    Private Sub tabCadastroProdutos_SelectedPageChanged(sender As Object, e As DevExpress.XtraBars.Navigation.SelectedPageChangedEventArgs) Handles tabCadastroProdutos.SelectedPageChanged
        SelecaoTabCadastroProdutos()
    End Sub
    Private Sub chkEcommerce_CheckStateChanged(sender As Object, e As EventArgs) Handles chkEcommerce.CheckStateChanged
        HabitaCampoEcommerce()
    End Sub
    Private Sub txtEcommercePrecoVenda_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtEcommercePrecoVenda.KeyPress
        ' `KeyPress` fires before the character is inserted, so the validator gets the text as it
        ' was. The typed character is replaced by whatever character the validator returns.
        e.KeyChar = utilitarios.ValidaValorMonetarioDigitacao(e, txtEcommercePrecoVenda.Text)
    End Sub
    Private Sub btnCardapioDigital_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCardapioDigital.ItemClick
        CardapioDigital()
    End Sub
    Private Sub btnCardapioSetor_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCardapioSetor.ItemClick
        CardapioSetor()
    End Sub
    Private Sub btnAdicionarHappy_Click(sender As Object, e As EventArgs) Handles btnAdicionarHappy.Click
        ' Passes the button's control name so the shared pre-registration routine can tell which
        ' screen to open.
        AbreTelasPreCadastro(btnAdicionarHappy.Name)
    End Sub
End Class
