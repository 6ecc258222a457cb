' Routes the partial-payment form's keyboard, click and focus events to the form's workflow
' routines: recording or deleting a payment method, removing a paid customer, loading a table or
' card, splitting quantities, saving, printing a receipt and closing. Pressing Enter moves the
' user through a fixed sequence: name, then people count, then payment combo, then value, and
' finally recording the payment. On touch screens, clicks on text fields open a shared on-screen
' alphanumeric keyboard. Focus handlers set the keyboard's target sector so that its input reaches
' the right field. Option Strict Off lets CalculaQtdInformada receive an Integer, an Object or a
' String, with the conversion done implicitly.
Option Strict Off
Imports DevExpress.Data
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraLayout
Imports GwCadastro
Imports TorvaBex
Imports TorvaBex.funcoesGlobaisPdvVendas
Imports vendasFuncoes.empresa
Imports vendasFuncoes.formasPagamento
Imports vendasFuncoes.pedido
Imports funcoesGlobais
Imports funcoesGlobaisVendas
Imports mdl_formularios
Imports mdl_conexao.conexao

Partial Public Class frm_pagamento_parcial
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub qtdConsumo_KeyPress(sender As Object, e As KeyPressEventArgs)
        Try

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' The combo's untyped EditValue is passed straight through and converted implicitly under
    ''' Option Strict Off.
    ''' </summary>
    Private Sub qtdConsumo_EditValueChanged(sender As Object, e As EventArgs)
        Try
            CalculaQtdInformada(CType(sender, ComboBoxEdit).EditValue)
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Enter ends product selection and jumps to the payment-method combo.
    ''' </summary>
    Private Sub grdViewProdutos_KeyDown(sender As Object, e As KeyEventArgs) Handles grdViewProdutos.KeyDown

        If e.KeyCode = Keys.Enter Then
            cboPagamento.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Delete on the payments grid removes a recorded payment method.
    ''' </summary>
    Private Sub grdControlPagamentos_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlPagamentos.KeyDown
        If e.KeyCode = Keys.Delete Then
            ExcluiFormaPagamento()
        End If
    End Sub

    ''' <summary>
    ''' A click reloads the products of the paid customer that is now selected.
    ''' </summary>
    Private Sub grdControlClientesPagos_Click(sender As Object, e As EventArgs) Handles grdControlClientesPagos.Click
        CarregaProdutosClientePago()
    End Sub

    ''' <summary>
    ''' This uses KeyUp, not KeyDown, so the grid has already moved its focused row when the
    ''' products are reloaded.
    ''' </summary>
    Private Sub grdControlClientesPagos_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlClientesPagos.KeyUp
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            CarregaProdutosClientePago()
        End If
    End Sub

    ''' <summary>
    ''' Delete here has the same effect as the btnExluir button.
    ''' </summary>
    Private Sub grdControlClientesPagos_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlClientesPagos.KeyDown

        If e.KeyCode = Keys.Delete Then
            ExcluiClientePago()
        End If

    End Sub



    ''' <summary>
    ''' Changing the tab re-evaluates whether deletion should be allowed.
    ''' </summary>
    Private Sub lcgTabPagos_SelectedPageChanged(sender As Object, e As LayoutTabPageChangedEventArgs)
        Try
            HabilitaExclusao()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' SetorTeclado tells the shared keyboard which field its keystrokes belong to.
    ''' </summary>
    Private Sub txtMesa_GotFocus(sender As Object, e As EventArgs)
        funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.PAGAMENTO_PARCIAL_MESA
    End Sub

    Private Sub txtNome_GotFocus(sender As Object, e As EventArgs)
        funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.PAGAMENTO_PARCIAL_NOME
    End Sub

    Private Sub txtValor_GotFocus(sender As Object, e As EventArgs)
        funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.PAGAMENTO_PARCIAL_VALOR
    End Sub

    Private Sub grdViewProdutos_GotFocus(sender As Object, e As EventArgs) Handles grdViewProdutos.GotFocus
        funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.PAGAMENTO_PARCIAL_PRODUTOS
    End Sub

    Private Sub btnExluir_Click(sender As Object, e As EventArgs) Handles btnExluir.Click
        ExcluiClientePago()
    End Sub


    ''' <summary>
    ''' Saving, starting a new payment and closing are each handed to a single routine.
    ''' </summary>
    Private Sub btnGravar_Click(sender As Object, e As EventArgs) Handles btnGravar.Click
        Gravar()
    End Sub

    Private Sub GwBotoesRodape1_Click(sender As Object, e As EventArgs) Handles GwBotoesRodape1.Click
        NovoPagamento()
    End Sub

    Private Sub btnFechar_Click(sender As Object, e As EventArgs) Handles btnFechar.Click
        Fechar()
    End Sub

    ''' <summary>
    ''' Enter in the value field records the payment, which is the last step of the Enter sequence.
    ''' </summary>
    Private Sub gwTxtValor_KeyDown(sender As Object, e As KeyEventArgs) Handles gwTxtValor.KeyDown
        If e.KeyCode = Keys.Enter Then
            GravaFormaPagamento()
        End If
    End Sub

    Private Sub gwTxtValor_KeyPress(sender As Object, e As KeyPressEventArgs) Handles gwTxtValor.KeyPress
        ' The validator's returned character replaces the typed one, and the current text is
        ' passed so the keystroke is judged against what is already there.
        e.KeyChar = utilitarios.ValidaValorMonetarioDigitacao(e, gwTxtValor.txt.Text)
    End Sub

    Private Sub gwTxtMesa_Click(sender As Object, e As EventArgs) Handles gwTxtMesa.Click
        ' Without a touch screen a click does nothing extra, and physical-keyboard entry applies.
        If vendasFuncoes.Abertura.ETelaTouch Then
            funcoesLocais.Teclado.AbrirTecladoAlfaNumericoAvulso(gwTxtMesa.txt, gwTxtMesa.PointToScreen(Point.Empty), True)
        End If
    End Sub

    Private Sub gwTxtMesa_KeyDown(sender As Object, e As KeyEventArgs) Handles gwTxtMesa.KeyDown
        If e.KeyCode = Keys.Enter Then
            CarregaMesaCartao()
        End If
    End Sub

    Private Sub gwTxtMesa_KeyPress(sender As Object, e As KeyPressEventArgs) Handles gwTxtMesa.KeyPress
        ' Only digits get through to the table or card number.
        e.KeyChar = utilitarios.SomenteNumeros(e)
    End Sub

    Private Sub gwTxtNome_Click(sender As Object, e As EventArgs) Handles gwTxtNome.Click
        If vendasFuncoes.Abertura.ETelaTouch Then
            funcoesLocais.Teclado.AbrirTecladoAlfaNumericoAvulso(gwTxtNome.txt, gwTxtNome.PointToScreen(Point.Empty), False)
        End If
    End Sub

    Private Sub gwTxtValor_Click(sender As Object, e As EventArgs) Handles gwTxtValor.Click
        If vendasFuncoes.Abertura.ETelaTouch Then
            ' The keyboard is anchored at cboPagamento's screen position, not at the value field
            ' itself.
            funcoesLocais.Teclado.AbrirTecladoAlfaNumericoAvulso(gwTxtValor.txt, cboPagamento.PointToScreen(Point.Empty), True)
        End If
    End Sub

    Private Sub grdViewProdutos_SelectionChanged(sender As Object, e As SelectionChangedEventArgs) Handles grdViewProdutos.SelectionChanged
        ' Any change in product selection recomputes with 0, so a previously entered quantity is
        ' dropped.
        CalculaQtdInformada(0)
    End Sub

    Private Sub gwTxtQtdPessoas_Click(sender As Object, e As EventArgs) Handles gwTxtQtdPessoas.Click
        If vendasFuncoes.Abertura.ETelaTouch Then
            funcoesLocais.Teclado.AbrirTecladoAlfaNumericoAvulso(gwTxtQtdPessoas.txt, cboPagamento.PointToScreen(Point.Empty), True)
        End If
    End Sub

    Private Sub gwTxtQtdPessoas_KeyDown(sender As Object, e As KeyEventArgs) Handles gwTxtQtdPessoas.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' The typed people count drives the split. The field is then cleared, the value field
            ' enabled and focus moved to the payment combo.
            CalculaQtdInformada(gwTxtQtdPessoas.txt.Text)

            gwTxtQtdPessoas.txt.Text = ""
            gwTxtValor.Enabled = True

            cboPagamento.Focus()
        End If
    End Sub

    Private Sub gwTxtNome_KeyDown(sender As Object, e As KeyEventArgs) Handles gwTxtNome.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter on the name moves on to the people count.
            gwTxtQtdPessoas.txt.Focus()
        End If
    End Sub

    Private Sub cboPagamento_KeyDown(sender As Object, e As KeyEventArgs) Handles cboPagamento.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter on the payment combo moves on to the value field.
            gwTxtValor.txt.Focus()
        End If
    End Sub

    Private Sub cboPagamento_Click(sender As Object, e As EventArgs) Handles cboPagamento.Click
        ' The IsNothing check covers the case where the keyboard form was never created; otherwise
        ' a visible keyboard is hidden while a payment method is chosen.
        If Not IsNothing(form_teclado_alfa_804_222) Then
            If form_teclado_alfa_804_222.Visible Then
                form_teclado_alfa_804_222.Hide()
            End If
        End If
    End Sub

    Private Sub gwTxtQtdPessoas_TextChanged(sender As Object, e As EventArgs) Handles cboPagamento.TextChanged

    End Sub

    ''' <summary>
    ''' Printing the receipt is left entirely to ImprimirComprovante.
    ''' </summary>
    Private Sub btnImprimirComprovante_Click(sender As Object, e As EventArgs) Handles btnImprimirComprovante.Click
        ImprimirComprovante()
    End Sub

End Class
