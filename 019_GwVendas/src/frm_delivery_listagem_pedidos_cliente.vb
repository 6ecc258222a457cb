' Lists the orders of one delivery customer and lets the user pick one. When the form is first
' shown, NovoFormLoad sets up the footer and fills the grid for the customer code held in the
' shared vendasFuncoes.LancamentoDados. Choosing a row writes that order's number and customer
' back into the same shared object, then hides the form. Double-click, Enter, F5 and the confirm
' button all choose a row this way.
Imports GwFuncoes

Public Class frm_delivery_listagem_pedidos_cliente

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' The shared customer registration form is created only once and then reused.
        If IsNothing(form_cadastro_cliente) Then
            form_cadastro_cliente = New frm_cadastro_cliente
        End If

        configuracao.MelhoraPerfomance(Me)

    End Sub

    Public Sub NovoFormLoad()
        Try
            ' The CR/LF pair puts the F3 hint on a second line of the caption. The layout item is
            ' hidden next, but F3 still reaches NovoCadastro through KeyDown.
            btnNovo.btn.Text = "Novo" & Chr(13) & Chr(10) & "(F3)"
            lciBtnNovo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

            funcoesLocais.CentralizaBotoesMenuNovo(Me, lcBaseRodape, lciEspacoEsquerdo)

            NovaListagem()

            CarregaListagemPedidos()

            ' Focus goes to the grid so that Enter is handled by grdControlPedidos_KeyDown.
            tvPedidos.Focus()

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub CarregaListagemPedidos()
        Try

            ' Zero and negative codes both fail this test, so the form hides without running the
            ' query.
            If Not vendasFuncoes.LancamentoDados.CodigoCliente > 0 Then

                MessageBox.Show("Código do cliente não foi informado!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Fechar()
                Exit Sub

            End If

            grdControlPedidos.DataSource = vendasFuncoes.DeliveryCarregaPedidosDoClienteEspecifico()

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub Fechar()
        ' Hiding keeps the instance and its loaded data alive instead of disposing it.
        Me.Hide()
    End Sub

    Public Sub NovaListagem()
        Try

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub CarregaDadosPedidos()
        Try

            ' An empty grid, or a grid with no focused row, leaves the shared order data
            ' unchanged.
            If tvPedidos.RowCount <= 0 Then
                Exit Sub
            End If

            Dim drw As DataRow
            drw = tvPedidos.GetFocusedDataRow

            If IsNothing(drw) Then
                Exit Sub
            End If

            ' A null or non-numeric value throws here, and the Catch logs it without hiding the
            ' form.
            vendasFuncoes.LancamentoDados.NumeroPedido = CDbl(drw("numero_pedido").ToString)
            vendasFuncoes.LancamentoDados.CodigoCliente = Integer.Parse(CStr(drw("codigo_cliente")))

            Me.Fechar()

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub NovoCadastro()
        Try

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Private Sub frm_delivery_listagem_pedidos_cliente_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' This guard skips loading if the form was hidden before Shown was raised.
        If Me.Visible Then
            NovoFormLoad()
        End If
    End Sub

    Private Sub frm_delivery_listagem_pedidos_cliente_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' While the form is disabled, every shortcut is ignored.
        If Not Me.Enabled Then Exit Sub
        If e.KeyCode = Keys.F3 Then
            Me.NovoCadastro()
        End If

        If e.KeyCode = Keys.F5 Then
            Me.CarregaDadosPedidos()
        End If

        If e.KeyCode = Keys.Escape Then
            Me.Fechar()
        End If
    End Sub

    Private Sub grdControlPedidos_DoubleClick(sender As Object, e As EventArgs) Handles grdControlPedidos.DoubleClick
        Me.CarregaDadosPedidos()
    End Sub

    Private Sub grdControlPedidos_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlPedidos.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.CarregaDadosPedidos()
        End If
    End Sub

    Private Sub btnFechar_Click(sender As Object, e As EventArgs) Handles btnFechar.Click
        Me.Fechar()
    End Sub

    Private Sub btnConfirmar_Click(sender As Object, e As EventArgs) Handles btnConfirmar.Click
        CarregaDadosPedidos()
    End Sub

    Private Sub btnNovo_Click(sender As Object, e As EventArgs) Handles btnNovo.Click
        Me.NovoCadastro()
    End Sub

End Class
