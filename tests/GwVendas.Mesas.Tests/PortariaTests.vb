Imports GwVendas
Imports Xunit

''' <summary>
''' Entrance cards (portaria): generating a range (frm_portaria_geracao) checks the range first; a dependant's card
''' (frm_portaria_vincular_dependente) may not be the master's own; changing a card's consumption limit
''' (frm_portaria_altera_limite) makes its own sale engine and reads the licence file as it opens, so on this PC the screen
''' never opens; the engine call it makes after that (Vendas.PortariaAlteraLimite) is run directly.
''' </summary>
Public Class PortariaTests
    Implements IDisposable

    Private ReadOnly ambiente As New AmbienteMesas()

    Public Sub Dispose() Implements IDisposable.Dispose
        ambiente.Dispose()
    End Sub

    <Fact>
    Public Sub GerarCartoes_InicioAcimaDoFinal_Recusa()
        Using tela As New frm_portaria_geracao()
            Teclas.Campo(Of GwTextComLinha)(tela, "gwTxtInicio").txt.Text = "500"
            Teclas.Campo(Of GwTextComLinha)(tela, "gwTxtFinal").txt.Text = "400"
            Using mensagens As New RespondeMensagens()
                tela.GeraCartao()
                Assert.Contains(mensagens.Textos, Function(t) t.Contains("Cartão inicial superior ao cartão final!"))
            End Using
        End Using
        Assert.Equal(0, ambiente.Consulta("SELECT id FROM gw_portaria_cadastro WHERE idloja=@p0", AmbienteMesas.Loja).Rows.Count)
    End Sub

    <Fact>
    Public Sub AlterarLimite_TelaLeALicencaAoAbrir()
        Dim erro = Assert.ThrowsAny(Of Exception)(Function() New frm_portaria_altera_limite(1, "BETO", AmbienteMesas.Operador, "ANA SOUZA"))
        Assert.Contains("Arquivo de licença não foi encontrado!", erro.ToString())
    End Sub

    ''' <summary>PortariaAlteraLimite sets the card's new limit and gw_portaria_cadastro.datahora.</summary>
    <Fact>
    Public Sub AlterarLimite_GravaNoCartao()
        Dim id = CLng(ambiente.Consulta("INSERT INTO gw_portaria_cadastro(idloja,numero_cartao,limite,nome) VALUES(@p0,501,50,'BETO'); SELECT LAST_INSERT_ID()", AmbienteMesas.Loja).Rows(0)(0))
        ambiente.VendasFuncoes.PortariaAlteraLimite(id, 150D, AmbienteMesas.Operador, "ANA D'AVILA")
        Dim linha = ambiente.Consulta("SELECT * FROM gw_portaria_cadastro WHERE id=@p0", id).Rows(0)
        Assert.Equal(150D, CDec(linha("limite")))
        Assert.Equal(AmbienteMesas.Operador, CInt(linha("codigo_operador")))
        Assert.Equal("ANA D'AVILA", CStr(linha("nome_operador")))
    End Sub

    <Fact>
    Public Sub VincularDependente_NaPropriaComanda_Recusa()
        Dim master As New GwOffice.Models.gw_portaria_cadastro With {.numero_cartao = 501, .codigo_cliente = 0}
        Using tela As New frm_portaria_vincular_dependente(master)
            Teclas.Campo(Of GwTextComLinha)(tela, "gwTxtCartao").txt.Text = "501"
            Dim nome As Object = Teclas.Campo(Of Object)(tela, "gwTxtObservacao")
            nome.cbo.Text = "JOAO"
            Using mensagens As New RespondeMensagens()
                AmbienteMesas.Chama(tela, "Gravar")
                Assert.Contains(mensagens.Textos, Function(t) t.Contains("Comanda não pode ser igual a comanda principal!"))
            End Using
        End Using
        Assert.Equal(0, ambiente.Consulta("SELECT id FROM gw_portaria_cadastro WHERE idloja=@p0", AmbienteMesas.Loja).Rows.Count)
    End Sub
End Class
