Imports DevExpress.XtraEditors

''' <summary>
''' Discount screen that Vendas.AbreDesconto opens. The opener fills the totals and the items
''' (idProduto, moduloVendas, numeroIdentificacao); the value typed in txtValorDesconto is read
''' as a percentage or, with chkValorReais checked, as an amount in reais, and confirming applies
''' it through Vendas.FinalizaDesconto.
''' </summary>
Public Class frm_desconto_acrescimo

#Region " Variaveis "

    Public vendasFuncoes As Vendas
    Public codigoGerente As Integer
    Public nomeGerente As String = ""
    Public idProduto As String = ""
    Public moduloVendas As ModuloSistema
    Public numeroIdentificacao As String = ""
    Public codigoCliente As Long
    Public numeroPedido As Long
    ''' <summary>
    ''' True once a discount was applied; the opener reads it after the form hides.
    ''' </summary>
    Public confirmacaoDesconto As Boolean = False
    Public valorDescontoAplicado As Decimal = 0

    Dim utilitarios As New CytaRio.Funcoes
    Dim teclado As frm_teclado_numerico

#End Region

    Sub NovoFormLoad()
        Try
            confirmacaoDesconto = False
            valorDescontoAplicado = 0
            txtValorDesconto.Text = ""
            txtMotivo.Text = ""
            chkValorReais.Checked = False
            If IsNothing(teclado) Then
                teclado = New frm_teclado_numerico
                teclado.setorFormulario = SetorFormularioTeclado.VNDAbreDesconto
                teclado.txt = txtValorDesconto
                teclado.TopLevel = False
                teclado.Dock = DockStyle.Fill
                pnlTeclado.Controls.Add(teclado)
                teclado.Visible = True
            End If
            txtValorDesconto.Focus()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.VENDAS, True)
        End Try
    End Sub

    ''' <summary>
    ''' Subtotal shown by the opener; anything that is not a number counts as 0.
    ''' </summary>
    Function ValorSubTotal() As Decimal
        Return CytaRio.Funcoes.ConverteNumero(lblSubTotal.Text)
    End Function

    ''' <summary>
    ''' Discount in reais for the typed value: a percentage of the subtotal, or the amount itself
    ''' when chkValorReais is checked.
    ''' </summary>
    Function CalculaValorDesconto() As Decimal
        Dim valorInformado As Decimal = 0
        Try
            valorInformado = CytaRio.Funcoes.ConverteNumero(txtValorDesconto.Text)
        Catch ex As FormatException
            Return 0
        End Try
        If chkValorReais.Checked Then Return Math.Round(valorInformado, 2, MidpointRounding.AwayFromZero)
        Return Math.Round(CDec(utilitarios.CalculaPorcentagem(ValorSubTotal(), valorInformado)), 2, MidpointRounding.AwayFromZero)
    End Function

    Sub AtualizaTotais()
        Dim desconto As Decimal = CalculaValorDesconto()
        lblDesconto.Text = utilitarios.FormataMoedaBrasil(desconto)
        lblTotal.Text = utilitarios.FormataMoedaBrasil(ValorSubTotal() - desconto)
    End Sub

    ''' <summary>
    ''' Applies the discount. It must be above zero and below the subtotal; the percentage sent to
    ''' FinalizaDesconto is the one that gives that amount, which also spreads it over the items.
    ''' </summary>
    Function ConfirmaDesconto() As Boolean
        Dim subTotal As Decimal = ValorSubTotal()
        Dim desconto As Decimal = CalculaValorDesconto()

        If desconto <= 0 Then Throw New Exception("Informe o valor do desconto!")
        If desconto >= subTotal Then Throw New Exception("O desconto deve ser menor que o subtotal!")
        If IsNothing(vendasFuncoes) Then Throw New Exception("Venda não informada!")

        Dim porcentagem As Double = CDbl(desconto) * 100 / CDbl(subTotal)
        vendasFuncoes.FinalizaDesconto(idProduto, moduloVendas, numeroIdentificacao, "", porcentagem, "", txtMotivo.Text, desconto)

        valorDescontoAplicado = desconto
        confirmacaoDesconto = True
        Return True
    End Function

    Sub Fechar()
        If Me.Visible Then Me.Hide()
    End Sub

#Region " Eventos "

    Private Sub frm_desconto_acrescimo_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Me.Visible Then Call NovoFormLoad()
    End Sub

    Private Sub txtValorDesconto_EditValueChanged(sender As Object, e As EventArgs) Handles txtValorDesconto.EditValueChanged, chkValorReais.CheckedChanged
        Try
            AtualizaTotais()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.VENDAS, False)
        End Try
    End Sub

    Private Sub txtValorDesconto_KeyDown(sender As Object, e As KeyEventArgs) Handles txtValorDesconto.KeyDown
        If e.KeyCode = Keys.Enter Then btnConfirmar.PerformClick()
        If e.KeyCode = Keys.Escape Then Fechar()
    End Sub

    Private Sub btnConfirmar_Click(sender As Object, e As EventArgs) Handles btnConfirmar.Click
        Try
            If ConfirmaDesconto() Then Fechar()
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, "Desconto", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            txtValorDesconto.Focus()
        End Try
    End Sub

    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        Fechar()
    End Sub

#End Region

End Class
