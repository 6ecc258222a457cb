' Wires this touch form's buttons, search box and layout clicks to helper routines, several of
' which act on the shared form_mesa_cartao_balcao_touch instance rather than on this form. Scroll
' arrows for the products, subgroups and observations tiles all go through one routine that takes
' the direction, the tile control and its pair of arrow pictures. The cart arrows move the focused
' row of the sale form's grid. The search box opens a touch keyboard when it gains focus and
' re-runs the product query on every edit.
Imports System.Data.SqlClient
Imports DevExpress.XtraMap
Imports DevExpress.XtraPrinting.BarCode
Imports Newtonsoft.Json
Partial Public Class frm_touch_subgrupos_produtos_obs
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Eventos"
    ''' <summary>
    ''' Clears the product observation on the shared sale form, not on this one.
    ''' </summary>
    Private Sub btnZeraObservacaoProduto_Click(sender As System.Object, e As System.EventArgs) Handles btnZeraObservacaoProduto.Click
        form_mesa_cartao_balcao_touch.ZeraObservacaoProduto()
    End Sub

    Private Sub btnNovaObservacao_Click(sender As System.Object, e As System.EventArgs) Handles btnNovaObservacao.Click
        AbreFormularioObs()
    End Sub

    ''' <summary>
    ''' Has no Handles clause, so it runs only if attached with AddHandler.
    ''' </summary>
    Private Sub btnProcuraProdutos_Click(sender As System.Object, e As System.EventArgs)
        AbreFormProcuraProdutos()
    End Sub

    ''' <summary>
    ''' Has no Handles clause either; it passes True and 0 to AbreFormularioPizza.
    ''' </summary>
    Private Sub btnPizza_Click(sender As System.Object, e As System.EventArgs)
        AbreFormularioPizza(True, 0)
    End Sub

    ''' <summary>
    ''' Only the pressed button from the event args is passed on, so the image swap depends on which
    ''' button of the search box was hit.
    ''' </summary>
    Private Sub ButtonEdit1_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtBtnPesquisa.ButtonClick
        Dim _txt As DevExpress.XtraEditors.ButtonEdit = TryCast(sender, DevExpress.XtraEditors.ButtonEdit)
        TrocarImagemCampoBuscaTeclado(e.Button)
    End Sub

    ''' <summary>
    ''' Gaining focus is enough to open the keyboard, so a tap on the search box starts typing.
    ''' </summary>
    Private Sub txtBtnPesquisa_GotFocus(sender As Object, e As System.EventArgs) Handles txtBtnPesquisa.GotFocus
        AbreTecladoPesquisa()
    End Sub
    Private Sub txtBtnPesquisa_LostFocus(sender As System.Object, e As System.EventArgs) Handles txtBtnPesquisa.LostFocus
    End Sub

    ''' <summary>
    ''' A click on the layout background dismisses the keyboards. Focus moves to tcProdutos first,
    ''' so the search box loses focus. The search keyboard is then hidden and kept, while the
    ''' quantity keyboard is closed. The quantity keyboard is only checked when the search keyboard
    ''' exists.
    ''' </summary>
    Private Sub lcForm_Click(sender As Object, e As System.EventArgs) Handles lcForm.Click
        If Not IsNothing(form_teclado_touch_pesquisa_produto) Then
            tcProdutos.Focus()
            form_teclado_touch_pesquisa_produto.Hide()

            If Not IsNothing(form_teclado_qtd_produto) Then
                form_teclado_qtd_produto.Close()
            End If
        End If
    End Sub

    Private Sub lblQtdPadrao_Click(sender As Object, e As System.EventArgs) Handles lblQtdPadrao.Click
        AbreTecladoQuantidade()
    End Sub

    ''' <summary>
    ''' Plus and minus share SomarSubtrairQuantidade, which receives the clicked button to tell them
    ''' apart. TryCast yields Nothing if the sender is not a SimpleButton.
    ''' </summary>
    Private Sub btnMenos_Click(sender As Object, e As System.EventArgs) Handles btnMenos.Click
        Dim btn As DevExpress.XtraEditors.SimpleButton = TryCast(sender, DevExpress.XtraEditors.SimpleButton)
        SomarSubtrairQuantidade(btn)
    End Sub

    Private Sub btnMais_Click(sender As Object, e As System.EventArgs) Handles btnMais.Click
        Dim btn As DevExpress.XtraEditors.SimpleButton = TryCast(sender, DevExpress.XtraEditors.SimpleButton)
        SomarSubtrairQuantidade(btn)
    End Sub

    ''' <summary>
    ''' Every change, including each key from the touch keyboard, triggers a new product query.
    ''' </summary>
    Private Sub txtBtnPesquisa_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles txtBtnPesquisa.EditValueChanged
        ConsultaProdutoPesquisa()
    End Sub

    Private Sub pctBtnScrollBaixoProdutos_Click(sender As System.Object, e As System.EventArgs) Handles pctBtnScrollBaixoProdutos.Click
        ' False means scroll down. The same routine serves all three tile controls because each
        ' call passes its own arrow pictures.
        ControleBotaoScrollCimaBaixo(False, Me.tcProdutos, Me.pctBtnScrollCimaProdutos, Me.pctBtnScrollBaixoProdutos)
    End Sub

    Private Sub pctBtnScrollCimaProdutos_Click(sender As System.Object, e As System.EventArgs) Handles pctBtnScrollCimaProdutos.Click
        ControleBotaoScrollCimaBaixo(True, Me.tcProdutos, Me.pctBtnScrollCimaProdutos, Me.pctBtnScrollBaixoProdutos)
    End Sub

    Private Sub tcProdutos_MouseMove(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles tcProdutos.MouseMove
    End Sub

    Private Sub pctBtnScrollCimaSubgrupos_Click(sender As System.Object, e As System.EventArgs) Handles pctBtnScrollCimaSubgrupos.Click
        ControleBotaoScrollCimaBaixo(True, Me.tcSubGrupos, Me.pctBtnScrollCimaSubgrupos, Me.pctBtnScrollBaixoSubgrupos)
    End Sub

    Private Sub pctBtnScrollBaixoSubgrupos_Click(sender As System.Object, e As System.EventArgs) Handles pctBtnScrollBaixoSubgrupos.Click
        ControleBotaoScrollCimaBaixo(False, Me.tcSubGrupos, Me.pctBtnScrollCimaSubgrupos, Me.pctBtnScrollBaixoSubgrupos)
    End Sub

    Private Sub tcSubGrupos_MouseMove(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles tcSubGrupos.MouseMove
    End Sub

    Private Sub pctBtnScrollCimaObs_Click(sender As System.Object, e As System.EventArgs) Handles pctBtnScrollCimaObs.Click
        ControleBotaoScrollCimaBaixo(True, Me.tcObservacao, Me.pctBtnScrollCimaObs, Me.pctBtnScrollBaixoObs)
    End Sub

    Private Sub pctBtnScrollBaixoObs_Click(sender As System.Object, e As System.EventArgs) Handles pctBtnScrollBaixoObs.Click
        ControleBotaoScrollCimaBaixo(False, Me.tcObservacao, Me.pctBtnScrollCimaObs, Me.pctBtnScrollBaixoObs)
    End Sub

    Private Sub pctBtnScrollBaixoVendidos_Click(sender As System.Object, e As System.EventArgs) Handles pctBtnScrollBaixoVendidos.Click
        Try
            ' The row handle computed by PosicaoScrollCarrinho for the downward direction becomes
            ' the focused row of the sale form's cart grid.
            form_mesa_cartao_balcao_touch.ltViewProdutos.FocusedRowHandle = PosicaoScrollCarrinho(False)
            PosicaoScrollCarrinho(False)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub pctBtnScrollCimaVendidos_Click(sender As System.Object, e As System.EventArgs) Handles pctBtnScrollCimaVendidos.Click
        Try
            ' True selects the upward direction for the cart grid.
            form_mesa_cartao_balcao_touch.ltViewProdutos.FocusedRowHandle = PosicaoScrollCarrinho(True)
            PosicaoScrollCarrinho(False)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnResumoVendas_Click(sender As System.Object, e As System.EventArgs) Handles btnResumoVendas.Click
        AbreDetalhesDaVenda()
    End Sub

    Private Sub btnPosicaoMesa_Click(sender As System.Object, e As System.EventArgs) Handles btnPosicaoMesa.Click
        CarregaPosicaoMesaCartao()
    End Sub

    Private Sub btnAlterarQuantidade_Click(sender As System.Object, e As System.EventArgs) Handles btnAlterarQuantidade.Click
        ' The quantity change is handled entirely by the sale form.
        form_mesa_cartao_balcao_touch.AlterarQuantidade()
    End Sub
#End Region

End Class
