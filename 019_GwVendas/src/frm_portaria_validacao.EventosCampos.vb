' Wires the form's editors and buttons to behaviour defined elsewhere in the class. Enter moves
' focus along a fixed chain: mesa, document, DDD, telefone, nome, sexo, onde conheceu, email,
' aniversário, then either limite or código, then quantidade. KeyPress handlers filter what can be
' typed into the numeric and monetary fields. GotFocus handlers write the active field into the
' shared funcoesLocais.Teclado.SetorTeclado value, so it holds the last such field that was
' focused. Button clicks and the search fields delegate straight to methods of the same class.
Imports GwCadastro

Partial Public Class frm_portaria_validacao
    Inherits DevExpress.XtraEditors.XtraForm

#Region "TextBox "
    Private Sub gwTxtCpf_KeyDown(sender As Object, e As KeyEventArgs) Handles gwTxtCpf.KeyDown
        ' Documento is the fallback search mode, used when the combo text matches none of the
        ' cases below, for example when it is empty.
        Dim opcaoPROCURA As OpcaoPesquisaCliente = OpcaoPesquisaCliente.Documento
        If e.KeyCode <> Keys.Return Then
            Exit Sub
        End If
        ' The match is on the exact combo text. PASSAPORTE and RG both search by RG.
        Select Case gwCboDocumento.cbo.Text
            Case "PASSAPORTE"
                opcaoPROCURA = OpcaoPesquisaCliente.RG
            Case "RG"
                opcaoPROCURA = OpcaoPesquisaCliente.RG
            Case "CPF"
                opcaoPROCURA = OpcaoPesquisaCliente.CPF
        End Select
        ConsultaCliente(opcaoPROCURA)
    End Sub

    Private Sub gwTxtDdd_KeyPress(sender As Object, e As KeyPressEventArgs) Handles gwTxtDdd.KeyPress
        ' Typing is limited to digits and backspace. The same filter is used on telefone and
        ' código.
        utilitarios.PermiteApenasNumerosEBackSpace(e, False, False)
    End Sub

    Private Sub gwTxtDdd_GotFocus(sender As Object, e As EventArgs) Handles gwTxtDdd.GotFocus
        ' Records this field in the shared keyboard sector. Each field that sets it overwrites the
        ' previous value when it gains focus.
        funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.PORTARIA_VALIDACAO_DDD
    End Sub

    Private Sub gwTxtTelefone_KeyDown(sender As Object, e As KeyEventArgs) Handles gwTxtTelefone.KeyDown
        If e.KeyCode <> Keys.Return Then
            Exit Sub
        End If
        ' Only Enter in telefone searches by phone. Enter in DDD just moves here, so the phone
        ' search runs with whatever DDD is already typed.
        ConsultaCliente(OpcaoPesquisaCliente.Telefone)
        ' Focus moves to nome after the search returns, whatever the search found.
        gwTxtNome.Focus()
    End Sub

    Private Sub gwTxtTelefone_KeyPress(sender As Object, e As KeyPressEventArgs) Handles gwTxtTelefone.KeyPress
        utilitarios.PermiteApenasNumerosEBackSpace(e, False, False)
    End Sub

    Private Sub gwTxtNome_GotFocus(sender As Object, e As EventArgs) Handles gwTxtNome.GotFocus
        funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.PORTARIA_VALIDACAO_NOME
    End Sub

    Private Sub gwTxtEmail_GotFocus(sender As Object, e As EventArgs) Handles gwTxtEmail.GotFocus
        funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.PORTARIA_VALIDACAO_EMAIL
    End Sub

    Private Sub gwTxtCodigo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles gwTxtCodigo.KeyPress
        utilitarios.PermiteApenasNumerosEBackSpace(e, False, False)
    End Sub

    Private Sub gwTxtQuantidade_KeyDown(sender As Object, e As KeyEventArgs) Handles gwTxtQuantidade.KeyDown
        If (e.KeyCode = Keys.Return) Then
            ' Enter in quantidade is the end of the entry chain and triggers validation of the
            ' generated card.
            ValidaCartaoGerado(False)
        End If
    End Sub

    Private Sub gwTxtQuantidade_KeyPress(sender As Object, e As KeyPressEventArgs) Handles gwTxtQuantidade.KeyPress
        ' When fractional quantities are accepted, the keystroke is checked as a monetary value
        ' against the current text, so separators are allowed. Otherwise only digits pass. In both
        ' cases e.KeyChar is replaced by whatever the helper returns.
        If cadastro.Produtos.DadosGerais.AceitaQuantidadeFracionadaUnidadeVenda Then
            e.KeyChar = utilitarios.ValidaValorMonetarioDigitacao(e, gwTxtQuantidade.txt.Text)
            Exit Sub
        End If
        e.KeyChar = utilitarios.SomenteNumeros(e)
    End Sub

    Private Sub gwTxtQuantidade_GotFocus(sender As Object, e As EventArgs) Handles gwTxtQuantidade.GotFocus
        funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.PORTARIA_VALIDACAO_QUANTIDADE
    End Sub

    Private Sub gwTxtCodigo_TextChanged(sender As Object, e As EventArgs) Handles gwTxtCodigo.TextChanged
        ' Runs a product lookup on every text change, so each typed digit triggers a new lookup.
        ConsultaProduto()
    End Sub

    Private Sub gwTxtNome_KeyDown(sender As Object, e As KeyEventArgs) Handles gwTxtNome.KeyDown
        If e.KeyCode <> Keys.Enter Then
            Exit Sub
        End If
        cboSexo.Focus()
    End Sub

    Private Sub gwTxtEmail_KeyDown(sender As Object, e As KeyEventArgs) Handles gwTxtEmail.KeyDown
        If e.KeyCode <> Keys.Enter Then
            Exit Sub
        End If
        dtpAniversario.Focus()
    End Sub

    Private Sub dtpAniversario_KeyDown(sender As Object, e As KeyEventArgs) Handles dtpAniversario.KeyDown
        If e.KeyCode <> Keys.Enter Then
            Exit Sub
        End If
        ' Limite joins the focus chain only when its layout item is visible. If it is hidden,
        ' aniversário jumps straight to código.
        If lciLimite.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always Then
            txtLimite.Focus()
            Exit Sub

        End If
        gwTxtCodigo.Focus()
    End Sub

    Private Sub gwTxtCodigo_KeyDown(sender As Object, e As KeyEventArgs) Handles gwTxtCodigo.KeyDown
        If e.KeyCode <> Keys.Return Then
            Exit Sub
        End If
        gwTxtQuantidade.Focus()
    End Sub

    Private Sub gwtxtCriterioProcura_KeyDown(sender As Object, e As KeyEventArgs) Handles gwtxtCriterioProcura.KeyDown
        If e.KeyCode <> Keys.Return Then
            Exit Sub
        End If
        ' Enter runs the criteria-based client search.
        ConsulClienteCriterio()
    End Sub

#End Region

    Private Sub gwTxtDdd_KeyDown(sender As Object, e As KeyEventArgs) Handles gwTxtDdd.KeyDown

        If e.KeyCode <> Keys.Return Then
            Exit Sub
        End If
        gwTxtTelefone.Focus()
    End Sub

    Private Sub GwBotoesRodape1_Click(sender As Object, e As EventArgs) Handles GwBotoesRodape1.Click
        VincularDependentes()
    End Sub

    Private Sub gwTxtMesa_KeyDown(sender As Object, e As KeyEventArgs) Handles gwTxtMesa.KeyDown
        If e.KeyCode <> Keys.Return Then
            Exit Sub
        End If
        ' After the mesa is entered, focus goes to the document field so the client can be looked
        ' up next.
        gwTxtCpf.Focus()
    End Sub

    Private Sub GwBotoesRodape2_Click(sender As Object, e As EventArgs) Handles GwBotoesRodape2.Click
        AbrirMapaMesas()
    End Sub

    Private Sub txtLimite_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtLimite.KeyPress
        ' The limit accepts monetary input, validated against its current text in the same way as
        ' fractional quantities.
        e.KeyChar = utilitarios.ValidaValorMonetarioDigitacao(e, txtLimite.txt.Text)
    End Sub

    Private Sub txtLimite_KeyDown(sender As Object, e As KeyEventArgs) Handles txtLimite.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Focus goes to the inner txt editor of código, closing the limite branch of the
            ' chain.
            gwTxtCodigo.txt.Focus()
        End If
    End Sub

    Private Sub btnLimiteCartao_Click(sender As Object, e As EventArgs) Handles btnLimiteCartao.Click
        AlteralimiteCartao()
    End Sub

    Private Sub btnBuscaPorData_Click(sender As Object, e As EventArgs) Handles btnBuscaPorData.Click
        BuscarBaixados()
    End Sub

    Private Sub cboSexo_KeyDown(sender As Object, e As KeyEventArgs) Handles cboSexo.KeyDown
        If e.KeyCode <> Keys.Enter Then
            Exit Sub
        End If
        ' Enter on sexo continues the registration chain to onde conheceu.
        cboOndeConheceu.Focus()
    End Sub

    Private Sub cboOndeConheceu_KeyDown(sender As Object, e As KeyEventArgs) Handles cboOndeConheceu.KeyDown
        If e.KeyCode <> Keys.Enter Then
            Exit Sub
        End If
        ' From onde conheceu the chain goes to email, which then leads to aniversário.
        gwTxtEmail.Focus()
    End Sub

    Private Sub btnEndereço_Click(sender As Object, e As EventArgs) Handles btnEndereço.Click
        AbrirCadastroEndereco()
    End Sub
End Class
