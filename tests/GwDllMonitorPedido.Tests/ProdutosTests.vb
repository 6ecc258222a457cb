' Tests that changing a product's availability through FuncoesPedidosIFOOD reaches the marketplace
' that AmbienteMarketplace runs, and that a wrong POS login leaves the product unchanged.
' NovaFuncoesIfood builds the object without running its constructor and sets by reflection the
' fields the call needs: utilities, a licence holding the test store, merchant id, user and
' password. Each test first deletes the store's saved marketplace tokens. It then registers the
' POS user on the marketplace, calls AlteraStatusProduto and reads back the status the marketplace
' recorded for product "101".
Imports System.Reflection
Imports System.Runtime.Serialization
Imports GwDllMonitorPedido
Imports Xunit

''' <summary>Blocking and unblocking a product on iFood (040 FuncoesPedidosIFOOD, the older POS API), against the stand-in.</summary>
Public Class ProdutosTests

    ''' <summary>
    ''' The same user goes to the marketplace registration and into the object's login fields;
    ''' LoginErradoNaoAlteraOProduto registers it with another password.
    ''' </summary>
    Private Const Usuario As String = "loja.teste"
    Private Const Senha As String = "senha-teste"

    ''' <summary>A FuncoesPedidosIFOOD as its constructor leaves it after a valid licence and the store's iFood login.</summary>
    Private Shared Function NovaFuncoesIfood(merchantId As String) As FuncoesPedidosIFOOD
        Dim tipo = GetType(FuncoesPedidosIFOOD)
        ' GetUninitializedObject skips the constructor, so every field the call reads must be set
        ' below; any field left out stays Nothing.
        Dim f = CType(FormatterServices.GetUninitializedObject(tipo), FuncoesPedidosIFOOD)
        Dim licenca As New GwLicenca.Gw.Licenca()
        Dim dados As New GwLicenca.cls_dados_gerais
        dados.DadosFiscais.IdLoja = AmbienteMarketplace.IdLoja
        licenca.Cliente.Add(dados)
        For Each par In {New KeyValuePair(Of String, Object)("utilitarios", New CytaRio.Funcoes), New KeyValuePair(Of String, Object)("licenca", licenca),
                         New KeyValuePair(Of String, Object)("_merchandId", merchantId), New KeyValuePair(Of String, Object)("_userName", Usuario),
                         New KeyValuePair(Of String, Object)("_passWord", Senha)}
            ' GetField returns Nothing for a name that matches no field, so a renamed field fails
            ' here with a NullReferenceException.
            tipo.GetField(par.Key, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).SetValue(f, par.Value)
        Next
        Return f
    End Function

    <Fact>
    Public Sub BloquearEDesbloquearProdutoChegamAoMarketplace()
        Using ambiente As New AmbienteMarketplace()
            ' Clearing the table leaves no token stored for this store by an earlier test.
            ambiente.Consulta("DELETE FROM gw_market_place_token WHERE idloja=@p0", AmbienteMarketplace.IdLoja)
            ambiente.Marketplace.CadastrarUsuarioPos(Usuario, Senha)
            Dim ifood = NovaFuncoesIfood("merchant-pos")

            ' The marketplace takes the change; the local record of it then re-reads the licence file and refuses.
            Dim ex = Assert.ThrowsAny(Of Exception)(Function() ifood.AlteraStatusProduto(statusOperacaoLojaEnum.UNAVAILABLE, "101", "X-Burger"))
            Assert.Contains("licença", ex.Message)
            Assert.Equal("UNAVAILABLE", ambiente.Marketplace.StatusProduto("merchant-pos", "101"))

            ' Unblocking throws for the same reason, yet the marketplace still records the product
            ' as AVAILABLE.
            Assert.ThrowsAny(Of Exception)(Function() ifood.AlteraStatusProduto(statusOperacaoLojaEnum.AVAILABLE, "101", "X-Burger"))
            Assert.Equal("AVAILABLE", ambiente.Marketplace.StatusProduto("merchant-pos", "101"))
        End Using
    End Sub

    <Fact>
    Public Sub LoginErradoNaoAlteraOProduto()
        Using ambiente As New AmbienteMarketplace()
            ambiente.Consulta("DELETE FROM gw_market_place_token WHERE idloja=@p0", AmbienteMarketplace.IdLoja)
            ambiente.Marketplace.CadastrarUsuarioPos(Usuario, "outra-senha")
            Dim ifood = NovaFuncoesIfood("merchant-pos")
            Assert.ThrowsAny(Of Exception)(Function() ifood.AlteraStatusProduto(statusOperacaoLojaEnum.UNAVAILABLE, "101", "X-Burger"))
            ' Null means the marketplace holds no status for the product at all, so the request
            ' with the wrong password was never accepted.
            Assert.Null(ambiente.Marketplace.StatusProduto("merchant-pos", "101"))
        End Using
    End Sub

End Class
