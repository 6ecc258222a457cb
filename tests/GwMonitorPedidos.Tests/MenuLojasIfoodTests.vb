Imports GwMonitorPedidos
Imports Xunit

''' <summary>
''' The monitor's menu (044 HabilitaOpcoesApp) for a store with an iFood (merchant API) app row: its group shows the store
''' commands and the store's pause item, whose click opens the store pause (frm_pausar_loja_ifood_merchant2) for its merchant id;
''' the screen's list of pauses then stops at the code's licence read.
''' </summary>
Public Class MenuLojasIfoodTests

    <Fact>
    Public Sub MenuMostraAPausaDaLojaEAbreAPausaDoMerchant()
        Using ambiente As New AmbienteMonitor(), mensagens As New RespondeMensagens(DialogResult.OK)
            mdl_funcoes.form_pausar_loja_ifood_merchant2 = Nothing
            Dim monitor = ambiente.NovoMonitor()
            Assert.True(monitor.NavBarGroup1.Visible)
            Dim links = monitor.NavBarGroup1.ItemLinks.Cast(Of DevExpress.XtraNavBar.NavBarItemLink)().ToList()
            Assert.Equal({"Empresa", "Pausar Produtos", "Atualizar Produto", "Loja Monitor"}, links.Select(Function(l) l.Caption))

            Dim merchant As String = Nothing
            Using tela As New OperaJanela(Of frm_pausar_loja_ifood_merchant2)(Sub(f) merchant = f.MerchantId)
                links(3).PerformClick()
                Assert.True(tela.Executou)
            End Using
            Assert.Equal(AmbienteMonitor.MerchantId, merchant)
            ' Its list of the merchant's pauses reads the licence file as it loads.
            Assert.True(mensagens.Disse("Arquivo de licença não foi encontrado!"), mensagens.ToString())
            Assert.Empty(ambiente.Marketplace.Chamadas)
        End Using
    End Sub

End Class
