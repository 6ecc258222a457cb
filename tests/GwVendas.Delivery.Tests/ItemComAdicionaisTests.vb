' Seeds a burger product whose add-on group holds one item and a customer with an open delivery
' order, then loads that customer and order on the delivery screen. Focus events are then raised
' on the phone and code fields and the product code is typed. The launch is expected to open the
' add-on window rather than write a line. That window is closed as soon as it appears.
Imports Xunit
Imports GwVendas
Imports GwVendas.Delivery.Tests.AmbienteDelivery

''' <summary>
''' An item that is no pizza, combo or burger but has an add-on group, typed on the customer's delivery order: the screen
''' loads the product's own add-ons (CarregaProdutoAdicionais for a plain product) and opens the add-on screen
''' (frm_hamburguer_lancamento) with them instead of launching the bare item.
''' </summary>
Public Class ItemComAdicionaisTests
    Inherits TestesDelivery

    Public Sub New(a As AmbienteDelivery)
        MyBase.New(a, limpaDelivery:=True)
    End Sub

    <Fact>
    Public Sub ProdutoComGrupoDeAdicionais_AbreATelaComOsAdicionais()
        ambiente.Banco.Consulta("DELETE FROM gw_produto WHERE idloja=@p0", Loja)
        ambiente.Banco.Consulta("DELETE FROM gw_produto_adicionais_ecommerce WHERE idloja=@p0", Loja)
        ambiente.Banco.InsereProduto(Loja, 104, "X SALADA", 20D)
        ambiente.Banco.InsereProduto(Loja, 105, "BACON", 4D)
        ' Putting the burger in the EXTRAS group is what sends the launch to the add-on screen;
        ' the next insert puts BACON in that group.
        ambiente.Banco.Consulta("UPDATE gw_produto SET grupo_adicional='EXTRAS' WHERE idloja=@p0 AND codigo=104", Loja)
        ambiente.Banco.Consulta("INSERT INTO gw_produto_adicionais_ecommerce(idloja,grupo,codigo_produto_adicional,descricao_produto,excluido,ordem_app) VALUES(@p0,'EXTRAS',105,'BACON',0,1)", Loja)
        Dim id = ambiente.InsereCliente("21", "988887777", "MARIA", "SOUZA", 6D)
        ambiente.InsereItemDelivery(7001, 11, id, "MARIA SOUZA", Date.Today.AddHours(20), 45)
        Dim tela = ambiente.TelaDelivery()
        tela.txtTelefone.Text = "988887777"
        mdl_formularios.cadastro.Cliente.CodigoCliente = id
        Assert.True(tela.CarregaDadosCliente(), ambiente.ErrosGravados())
        ' The number comes from the customer's open order, 7001 as inserted above, and is set
        ' before CarregaPedidoCliente reads it.
        mdl_formularios.vendasFuncoes.LancamentoDados.NumeroPedido = mdl_formularios.vendasFuncoes.DeliveryObterNumeroPedidoPeloCodigoDoCliente(False)
        Assert.True(tela.CarregaPedidoCliente(), ambiente.ErrosGravados())

        mdl_formularios.configuracao.Caixa.IgnorarProdutosEspeciais = False
        ' OnGotFocus is protected, so reflection raises it on each field's inner control, as a
        ' user tabbing from phone to code would.
        For Each campo As Control In {tela.txtTelefone, tela.txtCodigo}
            GetType(Control).GetMethod("OnGotFocus", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(campo.Controls(0), {EventArgs.Empty})
        Next
        tela.txtCodigo.Text = "104"
        tela.txtQtd.Text = "1"
        ' OperaJanela closes the add-on window once it opens, and Executou records that it did
        ' open.
        Using janela As New OperaJanela(Of frm_hamburguer_lancamento)(Sub(f) f.Close())
            tela.GravaProduto()
            Assert.True(janela.Executou, ambiente.ErrosGravados())
        End Using
        ' Only BACON is listed, the single add-on row of the EXTRAS group.
        Assert.Equal({"BACON"}, mdl_formularios.cadastro.Produtos.DtProdutosAdicionais.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("descricao"))).ToArray())
    End Sub
End Class
