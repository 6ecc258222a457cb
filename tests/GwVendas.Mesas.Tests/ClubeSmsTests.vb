Imports GwVendas
Imports Xunit

''' <summary>
''' The club search (frm_controle_clube) and the SMS screens (frm_sms_listagem, frm_sms_controle_senha_balcao), with the
''' store's web server and the provider's SMS gateway played by the stand-in stubs/ServidorClubeSms on 127.0.0.1, reached
''' through the code's own settings (Gwconfig.ini [SERVIDOR] PORTAWAMP, [URLS] PROVEDOR). The SMS credit comes from the
''' billing stand-in (GwFinanceiro), which has none.
''' </summary>
Public Class ClubeSmsTests
    Inherits TestesMesas

    Private ReadOnly servidor As New ServidorClubeSms.Servidor()
    Private ReadOnly utilitarios As New CytaRio.Funcoes

    Public Sub New()
        utilitarios.GravaArquivoINI("", "SERVIDOR", "PORTAWAMP", CStr(servidor.Porta))
        ' Read as the program's start reads the server settings (frm_load_sistema, before the licence check).
        utilitarios.ObterConfigServidor()
        utilitarios.GravaArquivoINI("", "URLS", "PROVEDOR", servidor.UrlProvedor)
    End Sub

    Public Overrides Sub Dispose()
        utilitarios.GravaArquivoINI("", "SERVIDOR", "PORTAWAMP", "80")
        utilitarios.ObterConfigServidor()
        utilitarios.GravaArquivoINI("", "URLS", "PROVEDOR", "http://127.0.0.1:5000/office")
        ambiente.Consulta("UPDATE mirevel SET controle_clube='0' WHERE idloja=@p0", AmbienteMesas.Loja)
        servidor.Dispose()
        MyBase.Dispose()
    End Sub

    ''' <summary>The club integration switched on in the store's settings, and a counter sale (the module the search serves).</summary>
    Private Sub LigaClube()
        ambiente.Consulta("UPDATE mirevel SET controle_clube='1' WHERE idloja=@p0", AmbienteMesas.Loja)
        ambiente.VendasFuncoes.LancamentoDados.Modulo = CytaRio.ModuloSistema.BALCAO
    End Sub

    <Fact>
    Public Sub Clube_ProcuraNoServidorEEscolheOSocio()
        LigaClube()
        servidor.AdicionaSocio(New ServidorClubeSms.Socio With {.Codigo = "4711", .Nome = "MARIA LIMA", .Titulo = "T-88", .Documento = "12345678900"})
        servidor.AdicionaSocio(New ServidorClubeSms.Socio With {.Codigo = "4712", .Nome = "PEDRO LIMA", .Titulo = "T-89", .Documento = "98765432100"})
        Dim cadastro = CType(AmbienteMesas.Global_("cadastro"), GwCadastro.Operacoes)
        Using tela As New frm_controle_clube()
            Teclas.Campo(Of GwTextComLinha)(tela, "gwTxtIdentificacao").txt.Text = "T-88"
            Using mensagens As New RespondeMensagens()
                AmbienteMesas.Chama(tela, "ProcuraCliente")
                Assert.Empty(mensagens.Textos)
            End Using
            Dim socios = CType(Teclas.Campo(Of DevExpress.XtraGrid.GridControl)(tela, "grdControlClientes").DataSource, DataTable)
            Assert.Equal("MARIA LIMA", CStr(socios.Rows.Cast(Of DataRow)().Single()("nome")))
            AmbienteMesas.Chama(tela, "ConfirmaCliente")
        End Using
        Assert.Equal(4711, CInt(cadastro.Cliente.CodigoCliente))
    End Sub

    <Fact>
    Public Sub Clube_SocioDesconhecido_MostraARespostaDoServidor()
        LigaClube()
        Using tela As New frm_controle_clube()
            Teclas.Campo(Of GwTextComLinha)(tela, "gwTxtIdentificacao").txt.Text = "T-00"
            Using mensagens As New RespondeMensagens()
                AmbienteMesas.Chama(tela, "ProcuraCliente")
                Assert.True(mensagens.Disse("Cliente não encontrado no clube!"), mensagens.ToString() & ambiente.LogErros())
            End Using
            Assert.Null(Teclas.Campo(Of DevExpress.XtraGrid.GridControl)(tela, "grdControlClientes").DataSource)
            Assert.True(tela.Enabled)
        End Using
    End Sub

    ''' <summary>
    ''' The movement preview (the till's settled items and payments, as the report screen's general summary totals them) goes to
    ''' each phone chosen on the list, through the provider's SMS gateway.
    ''' </summary>
    <Fact>
    Public Sub SmsListagem_EnviaAPreviaAoTelefoneEscolhido()
        For Each telefone In {"988887777", "977776666"}
            ambiente.Consulta("INSERT INTO gw_sms_config(idloja,numero_caixa,nome_completo,ddd,telefone,previa_movimento,fechamentos,excluido,codigo_operador,nome_operador,datahora) VALUES(@p0,@p1,'GERENTE','21',@p2,0,0,0,@p3,'ANA SOUZA',NOW())",
                              AmbienteMesas.Loja, AmbienteMesas.NumeroCaixa, telefone, AmbienteMesas.Operador)
        Next
        ambiente.Consulta("INSERT INTO gw_vendas(idloja,numero_caixa,codigo_produto,descricao_produto,quantidade,total,excluido,baixa) VALUES(@p0,@p1,@p2,'SUCO DE LARANJA',2,17,0,1)",
                          AmbienteMesas.Loja, AmbienteMesas.NumeroCaixa, AmbienteMesas.Produto)
        ambiente.Consulta("INSERT INTO gw_caixa_detalha(idloja,numero_caixa,descricao,valor,baixa,excluido) VALUES(@p0,@p1,'DINHEIRO',20,1,0)", AmbienteMesas.Loja, AmbienteMesas.NumeroCaixa)
        ' The list is opened from the report screen (frm_relatorio_base.EnviaSms) over a report it has just run, which leaves
        ' the store set on the report classes the preview reads.
        ambiente.VendasFuncoes.Relatorios.VendasProdutos.IdLoja = CStr(AmbienteMesas.Loja)
        ambiente.VendasFuncoes.Relatorios.Recebimentos.IdLoja = CStr(AmbienteMesas.Loja)
        Using tela As New frm_sms_listagem()
            tela.NovoFormLoad()
            Dim lista = Teclas.Campo(Of DevExpress.XtraGrid.Views.Tile.TileView)(tela, "tvSms")
            Assert.Equal(2, lista.RowCount)
            Dim escolhido = Enumerable.Range(0, 2).Single(Function(i) CStr(lista.GetRowCellValue(i, "telefone")) = "977776666")
            ' The operator touches that phone's tile.
            AmbienteMesas.Chama(tela, "tvSms_ItemClick", lista, New DevExpress.XtraGrid.Views.Tile.TileViewItemClickEventArgs(New DevExpress.XtraGrid.Views.Tile.TileViewItem(escolhido)))
            Using mensagens As New RespondeMensagens(DialogResult.Yes)
                tela.EnviarSms()
                Application.DoEvents()
                Assert.True(mensagens.Disse("Operação concluída com sucesso!"), mensagens.ToString() & ambiente.LogErros())
            End Using
        End Using
        Dim sms = servidor.Sms.Single()
        Assert.Equal("21", sms.Ddd)
        Assert.Equal("977776666", sms.Telefone)
        Assert.Equal(AmbienteMesas.Loja, sms.IdLoja)
        Assert.Contains("Previa de Movimento", sms.Mensagem)
        Dim linhas = sms.Mensagem.Split({vbCr & vbLf}, StringSplitOptions.None)
        Assert.Contains("17,00", linhas.Single(Function(l) l.StartsWith("Total Produtos")))
        Assert.Contains("20,00", linhas.Single(Function(l) l.StartsWith("Total Recebimentos")))
    End Sub

    <Fact>
    Public Sub SmsListagem_SemTelefoneEscolhido_Recusa()
        ambiente.Consulta("INSERT INTO gw_sms_config(idloja,numero_caixa,nome_completo,ddd,telefone,previa_movimento,fechamentos,excluido,codigo_operador,nome_operador,datahora) VALUES(@p0,@p1,'GERENTE','21','988887777',0,0,0,@p2,'ANA SOUZA',NOW())",
                          AmbienteMesas.Loja, AmbienteMesas.NumeroCaixa, AmbienteMesas.Operador)
        Using tela As New frm_sms_listagem()
            tela.NovoFormLoad()
            Using mensagens As New RespondeMensagens(DialogResult.Yes)
                tela.EnviarSms()
                Assert.True(mensagens.Disse("Necessário selecionar o(s) telefone(s)!"), mensagens.ToString())
            End Using
        End Using
        Assert.Empty(servidor.Sms)
    End Sub

    ''' <summary>The order-ready SMS asks the billing service for the store's credit first: with none, it offers to buy and sends nothing.</summary>
    <Fact>
    Public Sub SmsSenhaBalcao_SemCredito_NadaChegaAoGateway()
        Using mensagens As New RespondeMensagens(DialogResult.No)
            Using tela As New frm_sms_controle_senha_balcao()
                AmbienteMesas.Chama(tela, "SmsEnviar")
            End Using
            Assert.True(mensagens.Disse("Saldo insuficiente para envio, deseja compra crédito agora?"), mensagens.ToString())
            Assert.False(mensagens.Disse("Você confirma o envio do sms"), mensagens.ToString())
        End Using
        Assert.Empty(servidor.Sms)
    End Sub
End Class
