Imports CytaRio
Imports TorvaBex
Imports Xunit

''' <summary>Splitting a table's payment between people (frm_pagamento_parcial). Store 9508, till 11; table 20 with 3 items of 9,00.</summary>
Public Class PagamentoParcialTests
    Implements IDisposable

    Private ReadOnly caixa As New AmbienteCaixa(9508, 11, 28, "JOANA", "PIRES")

    Public Sub New()
        caixa.Ambiente.InsereProduto(caixa.Loja, 708, "CAIPIRINHA", 9D)
        caixa.DefineEmissor()
        caixa.AbreCaixa(50D)
        caixa.VendaNoBalcao(708, 3)
        caixa.Ambiente.Consulta("UPDATE gw_vendas SET modulo='MESA', mesa=20, numero_mesa=20, pedido_finalizado=1 WHERE idloja=@p0", caixa.Loja)
        caixa.Vendas.Abertura.Modulo = ModuloSistema.MESA
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        caixa.Dispose()
    End Sub

    ''' <summary>Loading the table checks whether it is closed, which re-reads the licence file: nothing is listed to split.</summary>
    <Fact>
    Public Sub CarregaMesa_ParaNaReleituraDaLicenca()
        Using mensagens As New RespondeMensagens()
            Dim form As New GwVendas.frm_pagamento_parcial
            form.NovoFormLoad()
            form.gwTxtMesa.txt.Text = "20"
            form.CarregaMesaCartao()
            Assert.True(mensagens.Disse("Arquivo de licença não foi encontrado!"))
            Assert.Null(form.grdControlProdutos.DataSource)
        End Using
    End Sub

    ''' <summary>A person's part needs the table, the person's name and some consumption, in that order.</summary>
    <Fact>
    Public Sub Gravar_PedeMesaNomeEConsumo()
        Using mensagens As New RespondeMensagens()
            Dim form As New GwVendas.frm_pagamento_parcial
            form.NovoFormLoad()
            form.Gravar()
            Assert.True(mensagens.Disse("Necessário informar a mesa!"))
            form.gwTxtMesa.txt.Text = "20"
            form.Gravar()
            Assert.True(mensagens.Disse("Necessário informar o nome do cliente!"))
            form.gwTxtNome.txt.Text = "PAULO"
            form.Gravar()
            Assert.True(mensagens.Disse("Nenhum consumo informado!"))
        End Using
        Assert.Equal(0, CInt(caixa.Ambiente.Consulta("SELECT COUNT(*) FROM gw_caixa_detalha WHERE idloja=@p0", caixa.Loja).Rows(0)(0)))
    End Sub
End Class
