Imports GwVendas
Imports Xunit

''' <summary>
''' Entrance cards (portaria): generating a range (frm_portaria_geracao) checks the range first, then the operator's right
''' (Portaria_Geracao_Cartao); past it, the engine's PortariaGerar reads the licence file again and, on this PC (no file),
''' stops there with the code's own message and writes no card. Validating a card (frm_portaria_validacao) and linking a
''' dependant (frm_portaria_vincular_dependente) go through engine calls that read the file too. Changing a card's
''' consumption limit (frm_portaria_altera_limite) makes its own sale engine and reads the licence file as it opens, so on
''' this PC the screen never opens; the engine call it makes after that (Vendas.PortariaAlteraLimite) is run directly.
''' </summary>
Public Class PortariaTests
    Inherits TestesMesas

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
        Assert.Contains(SemLicenca, erro.ToString())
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
    ''' <summary>The operator's profile right on a permission, as the profile screen saves it.</summary>
    Private Sub Permite(direito As GwOffice.EnumGw.DescricaoPerfilEnum)
        ambiente.Consulta("INSERT INTO gw_perfil_novo(idloja,nome_perfil,descricao_perfil,perfil_enum,visualizar,gravar,editar,excluir,registro_excluido) VALUES(@p0,'CAIXA',@p1,@p2,1,1,1,1,0)",
                          AmbienteMesas.Loja, New CytaRio.Funcoes().GetDescricaoEnum(direito), CInt(direito))
        ambiente.VendasFuncoes.Abertura.PerfilOperadorCaixa = "CAIXA"
        CType(AmbienteMesas.Global_("cadastro"), GwCadastro.Operacoes).Operadores.CodigoOperador = AmbienteMesas.Operador
    End Sub

    <Fact>
    Public Sub GerarCartoes_ComPermissao_ParaNaLicencaENaoGrava()
        Permite(GwOffice.EnumGw.DescricaoPerfilEnum.Portaria_Geracao_Cartao)
        Using tela As New frm_portaria_geracao()
            Teclas.Campo(Of GwTextComLinha)(tela, "gwTxtInicio").txt.Text = "500"
            Teclas.Campo(Of GwTextComLinha)(tela, "gwTxtFinal").txt.Text = "510"
            Teclas.Campo(Of GwTextComLinha)(tela, "gwTxtLimiteConsumo").txt.Text = "80"
            Using mensagens As New RespondeMensagens(DialogResult.Yes)
                tela.GeraCartao()
                Application.DoEvents()
                ' Past the permission check: no products, go on anyway (Yes), then the engine stops on the licence file.
                Assert.True(mensagens.Disse("Não foi informado nenhum produto deseja continuar assim mesmo?"), mensagens.ToString())
                Assert.False(mensagens.Disse("Nível de acesso insuficiente!"), mensagens.ToString())
                Assert.True(mensagens.Disse(SemLicenca), mensagens.ToString() & ambiente.LogErros())
                Assert.False(mensagens.Disse("Operação concluída"), mensagens.ToString())
            End Using
            Assert.True(tela.Enabled)
        End Using
        Assert.Equal(0, ambiente.Consulta("SELECT id FROM gw_portaria_cadastro WHERE idloja=@p0", AmbienteMesas.Loja).Rows.Count)
        ' The approving operator became the till's manager, as the permission check leaves it.
        Assert.Equal(CLng(AmbienteMesas.Operador), CLng(ambiente.VendasFuncoes.Abertura.CodigoGerente))
    End Sub

    ''' <summary>
    ''' F4 on a card with its entrance product (a service, ENTRADA 30,00): the screen's load (its list of validated cards) and
    ''' then the card look-up (PortariaConsultaCartaoGeradoOuValidado) read the licence file and refuse, and the validation stops
    ''' there. Behind it, the screen's charge of the entrance on the same card: the product looked up, the launch's data set as
    ''' the screen sets them (the entrance desk's module, a card's), the customer's registration (PortariaValidaCartao) and the
    ''' launch (GravaProdutoVenda, NAO_IDENTIFICADO) each re-read the file and refuse (no customer registered, the item carries
    ''' none); behind the launch's card checks, its next steps post the entrance on the card's new order.
    ''' </summary>
    <Fact>
    Public Sub ValidarCartao_ParaNaLicencaELancaAEntradaNoCartao()
        ambiente.Vendas.InsereProduto(AmbienteMesas.Loja, 733, "ENTRADA", 30D)
        ambiente.Consulta("UPDATE gw_produto SET servico=1 WHERE idloja=@p0 AND codigo=733", AmbienteMesas.Loja)
        Dim v = ambiente.VendasFuncoes
        Using tela As New frm_portaria_validacao(), mensagens As New RespondeMensagens()
            ' The screen's load (as it is shown): its list of validated cards reads the licence file too.
            tela.NovoFormLoad()
            Assert.True(mensagens.Disse(SemLicenca), mensagens.ToString())
            Teclas.Campo(Of Object)(tela, "gwTxtCartao").txt.Text = "501"
            Teclas.Campo(Of Object)(tela, "gwTxtNome").txt.Text = "BETO"
            Teclas.Campo(Of Object)(tela, "gwTxtDdd").txt.Text = "21"
            Teclas.Campo(Of Object)(tela, "gwTxtTelefone").txt.Text = "988887777"
            Teclas.Campo(Of Object)(tela, "gwTxtCodigo").txt.Text = "733"
            Assert.False(tela.ValidaCartaoGerado(True))
            Assert.True(mensagens.Disse("Erro na validação do cartão!"), mensagens.ToString())
            ' The card look-up (PortariaConsultaCartaoGeradoOuValidado) read the licence file: its error is in the program's log.
            Assert.Contains(SemLicenca, ambiente.LogErros())

            ' Behind the read: the entrance charged as the screen's receipt branch does.
            Assert.True(tela.ConsultaProduto())
            Assert.Equal("30,00", Teclas.Campo(Of Control)(tela, "lblValorUnitario").Text)
        End Using
        CType(AmbienteMesas.Global_("funcoesLocais"), cls_funcoes_locais).LimpaVariaveisVenda(True)
        With v.LancamentoDados
            .MesaCartao = 501
            .CodigoAtendente = v.Abertura.CodigoOperadorAbertura
            .NomeAtendente = v.Abertura.NomeOperadorAbertura
            .Modulo = CytaRio.ModuloSistema.Portaria
            .CodigoProduto = 733
            .Quantidade = 1
        End With
        Assert.StartsWith(SemLicenca, Assert.ThrowsAny(Of Exception)(Function() v.PortariaValidaCartao(501, "CPF", "", "21", "988887777", "BETO", "", Nothing, 733, 1D, 0, False)).Message)
        v.LancamentoDados.CodigoCliente = v.cadastro.Cliente.CodigoCliente
        Assert.StartsWith(SemLicenca, Assert.ThrowsAny(Of Exception)(Function() v.GravaProdutoVenda(TorvaBex.SetorLancamento.NAO_IDENTIFICADO, False, False)).Message)
        Assert.True(ambiente.LancaAposLicenca(TorvaBex.SetorLancamento.NAO_IDENTIFICADO, False))
        Dim item = ambiente.Consulta("SELECT mesa, modulo, descricao_produto, total, numero_pedido FROM gw_vendas WHERE idloja=@p0 AND excluido=0", AmbienteMesas.Loja).Rows.Cast(Of DataRow).Single()
        Assert.Equal({"501", "CARTAO", "ENTRADA", "30,00"}, {CStr(item(0)), CStr(item(1)), CStr(item(2)), CDec(item(3)).ToString("N2")})
        Assert.Equal(v.LancamentoDados.NumeroPedido, CLng(item(4)))
        Assert.Equal(0, ambiente.Consulta("SELECT id FROM gw_portaria_cadastro WHERE idloja=@p0", AmbienteMesas.Loja).Rows.Count)
    End Sub

    ''' <summary>With the telephone not required (the settings' option), the screen's load drops the asterisk from the DDD's and the telephone's captions.</summary>
    <Fact>
    Public Sub Validacao_TelefoneNaoObrigatorio_TiraOAsteriscoDosRotulos()
        ambiente.Consulta("UPDATE mirevel SET portaria_nao_obrigar_telefone=1 WHERE idloja=@p0", AmbienteMesas.Loja)
        CType(AmbienteMesas.Global_("configuracao"), MireVel.Configuracao.Funcoes).ObterConfiguracao(0)
        Using tela As New frm_portaria_validacao(), mensagens As New RespondeMensagens()
            tela.NovoFormLoad()
            Assert.Equal("Ddd", Teclas.Campo(Of DevExpress.XtraLayout.LayoutControlItem)(tela, "lciTxtDdd").Text)
            Assert.Equal("Telefone", Teclas.Campo(Of DevExpress.XtraLayout.LayoutControlItem)(tela, "lcitxtTelefone").Text)
        End Using
    End Sub

    ''' <summary>
    ''' Linking a dependant is opened from the validation screen (VincularDependentes, on the typed card): the dependant
    ''' screen makes its own sale engine as it loads, which reads the licence file; nothing is linked.
    ''' </summary>
    <Fact>
    Public Sub VincularDependente_TelaLeALicencaAoAbrir()
        ambiente.Consulta("INSERT INTO gw_portaria_cadastro(idloja,numero_cartao,limite,nome,validado,mesa_vinculacao) VALUES(@p0,502,0,'',1,0)", AmbienteMesas.Loja)
        Dim abriu = False
        Dim mensagens As New RespondeMensagens()
        Using mensagens
            Using tela As New frm_portaria_validacao()
                Using janela As New OperaJanela(Of frm_portaria_vincular_dependente)(Sub(f)
                                                                                         abriu = True
                                                                                         f.Hide()
                                                                                     End Sub)
                    Teclas.Campo(Of Object)(tela, "gwTxtCartao").txt.Text = "501"
                    Teclas.Campo(Of Object)(tela, "gwTxtMesa").txt.Text = "7"
                    tela.VincularDependentes()
                End Using
            End Using
        End Using
        Assert.True(abriu)
        Assert.True(mensagens.Disse(SemLicenca), mensagens.ToString())
        Dim linha = ambiente.Consulta("SELECT cartao_master, mesa_vinculacao FROM gw_portaria_cadastro WHERE idloja=@p0 AND numero_cartao=502", AmbienteMesas.Loja).Rows(0)
        Assert.Equal(0L, CLng(linha("cartao_master")))
    End Sub
End Class
