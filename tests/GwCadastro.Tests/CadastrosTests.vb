' Exercises the registration forms and the classes behind them against the shared AmbienteCadastro
' database, all under store 9203, whose rows in the listed tables are wiped before each test. Many
' tests expect the licence message and then query the table to show that nothing was written.
' Others hold objects as after a licence check through TelasAposLicenca, drive form controls
' through Teclas, and answer message boxes with RespondeMensagens. The reseller test also serves
' one HTTP answer on a loopback port that it writes into the settings as the provider.
Imports System.Reflection
Imports Xunit

''' <summary>
''' The registration jobs. Every registration form builds GwCadastro.Operacoes, whose cls_produtos reads the licence file when
''' it is made: without the file no form opens (tested below). Behind the check the jobs run through the classes the forms fill
''' and call: where such a class reads the licence file again before it writes, the test shows that refusal and that nothing
''' was written.
''' </summary>
Public Class CadastrosTests
    Implements IClassFixture(Of AmbienteCadastro)

    Private ReadOnly ambiente As AmbienteCadastro
    Private Const Loja As Integer = 9203
    ''' <summary>
    ''' Every licence refusal asserted here starts with this text.
    ''' </summary>
    Private Const SemLicenca As String = "Arquivo de licença não foi encontrado!"

    Public Sub New(a As AmbienteCadastro)
        ambiente = a
        ' xUnit builds the class per test, so each test starts with the store's rows gone and can
        ' count rows from zero.
        ambiente.LimpaLoja(Loja, "gw_setoresimpressao", "gw_produto_imposto", "gw_estoque_unidade", "gw_formas_recebimento", "gw_grupo", "gw_clientes", "gw_clientes_endereco", "gw_produto", "gw_cadastro_onde_conheceu", "gw_contatos_gerais")
    End Sub

    <Theory>
    <InlineData("frm_cadastro_produto")>
    <InlineData("frm_clientes_cadastro_novo")>
    <InlineData("frm_operadores_cadastro_novo")>
    <InlineData("frm_cadastro_formas_pagamento")>
    <InlineData("frm_cadastro_grupo_subgrupo")>
    <InlineData("frm_cadastro_grupo_fiscal")>
    <InlineData("frm_cadastro_unidades")>
    <InlineData("frm_cadastro_setor_impressao")>
    Public Sub FormularioDeCadastroSemLicencaNaoAbre(formulario As String)
        ' The True argument makes a missing form type throw instead of returning Nothing.
        Dim tipo = GetType(GwCadastro.Operacoes).Assembly.GetType("GwCadastro." & formulario, True)
        ' Activator wraps a constructor's exception in TargetInvocationException; the licence
        ' message sits on the inner exception.
        Dim erro = Assert.Throws(Of TargetInvocationException)(Function() Activator.CreateInstance(tipo))
        Assert.StartsWith(SemLicenca, erro.InnerException.Message)
    End Sub

    <Fact>
    Public Sub SetorDeImpressaoCadastradoEncontradoAlteradoEExcluido()
        Dim setor As New GwCadastro.cls_cadastro_setor_impressao With {.IdLoja = Loja, .Descricao = "COZINHA", .codigoOperador = 7,
            .Nomecompleto = "ANA SOUZA", .NumeroCaixa = 1, .PerfilGravar = True, .PerfilEditar = True, .PerfilExcluir = True}
        ' False saves a new sector; True, below, renames the one given by IdSetorImpressao.
        setor.Gravar(False)
        Dim grade = setor.CarregaGridSetoresImpressao()
        ' One row, because the store was emptied before the test.
        Assert.Equal(1, grade.Rows.Count)
        Assert.Equal("COZINHA", grade.Rows(0)("descricao"))

        ' The form passes the picked row's id and old name, and the new name.
        setor.IdSetorImpressao = CInt(grade.Rows(0)("id"))
        setor.DescricaoAntiga = "COZINHA"
        setor.Descricao = "BAR"
        ' The rename needs the picked id, the old name and the new name set together.
        setor.Gravar(True)
        Assert.Equal("BAR", setor.CarregaGridSetoresImpressao().Rows(0)("descricao"))

        setor.PerfilExcluir = False
        ' Without the delete right, Excluir throws this text.
        Assert.Equal("Operador sem permissão para excluir!", Assert.Throws(Of Exception)(Sub() setor.Excluir()).Message)
        setor.PerfilExcluir = True
        ' Delete works on the current name, so the old name is moved up to BAR first.
        setor.DescricaoAntiga = "BAR"
        setor.Excluir()
        ' The sector no longer appears in the grid.
        Assert.Equal(0, setor.CarregaGridSetoresImpressao().Rows.Count)
    End Sub

    <Fact>
    Public Sub SetorCriadoSemDireitoDeEditarNaoLiberaAEdicao()
        ' An operator who may save but not edit creates a sector; renaming it on the same instance is still refused.
        Dim setor As New GwCadastro.cls_cadastro_setor_impressao With {.IdLoja = Loja, .Descricao = "COZINHA", .codigoOperador = 7,
            .Nomecompleto = "ANA SOUZA", .NumeroCaixa = 1, .PerfilGravar = True, .PerfilEditar = False}
        setor.Gravar(False)
        setor.IdSetorImpressao = CInt(setor.CarregaGridSetoresImpressao().Rows(0)("id"))
        setor.DescricaoAntiga = "COZINHA"
        setor.Descricao = "BAR"
        ' Renaming is refused with the save message, not an edit one, even though this instance
        ' created the row.
        Assert.Equal("Operador sem permissão para gravar!", Assert.Throws(Of Exception)(Sub() setor.Gravar(True)).Message)
        ' The refused rename left the row unchanged.
        Assert.Equal("COZINHA", setor.CarregaGridSetoresImpressao().Rows(0)("descricao"))
    End Sub

    <Fact>
    Public Sub EnderecosGravadosSoOMarcadoFicaAtivo()
        ambiente.Consulta("INSERT INTO gw_clientes(idloja,nome,sobrenome,excluido) VALUES(@p0,'MARIA','SILVA',0)", Loja)
        ' The only client of the cleaned store, so its id is the first row.
        Dim id = CInt(ambiente.Consulta("SELECT id FROM gw_clientes WHERE idloja=@p0", Loja).Rows(0)(0))
        Dim cliente As New GwCadastro.cls_clientes With {.IdLoja = Loja, .CodigoCliente = id, .CodigoOperador = 7, .NomeOperador = "ANA SOUZA"}
        ' Two addresses; only the second is marked active.
        cliente.GravaEndereco(New List(Of GwCadastro.cls_cliente_endereco) From {
            New GwCadastro.cls_cliente_endereco With {.Cep = "24030000", .Endereco = "RUA NOVA", .Numero = "200", .Bairro = "INGA", .Cidade = "NITEROI", .Estado = "RJ", .Uf = "RJ"},
            New GwCadastro.cls_cliente_endereco With {.Cep = "24020000", .Endereco = "RUA DAS FLORES", .Numero = "10", .Bairro = "CENTRO", .Cidade = "NITEROI", .Estado = "RJ", .Uf = "RJ", .Ativo = True}})
        Dim enderecos = ambiente.Consulta("SELECT endereco, ativo FROM gw_clientes_endereco WHERE idloja=@p0 AND codigo_cliente=@p1 ORDER BY id", Loja, id).Rows
        ' Rows come back in saving order, with ativo stored as 0 or 1.
        Assert.Equal({"RUA NOVA:0", "RUA DAS FLORES:1"}, enderecos.Cast(Of DataRow).Select(Function(r) r("endereco") & ":" & CInt(r("ativo"))).ToArray())
        ' The client's own address column takes the active address, not the first one saved.
        Assert.Equal("RUA DAS FLORES", ambiente.Consulta("SELECT endereco FROM gw_clientes WHERE id=@p0", id).Rows(0)(0))
    End Sub

    <Fact>
    Public Sub ProdutoAbertoPeloCodigoNaoTrazOutroPelaReferencia()
        ' Product 5 has 10 as its reference code; the product form opens product 10 by its code alone.
        ambiente.Consulta("INSERT INTO gw_produto(codigo,idloja,descricao,codigo_referencia,valor_venda,excluido,desativado,tempo,datahora,ecf_iptt,pizza,montagem,loja_virtual,dias_vencimento) " &
                          "VALUES(5,@p0,'PIZZA','10',30,0,0,'0',NOW(),'T','0','0','0','0'),(10,@p0,'SUCO','',8,0,0,'0',NOW(),'T','0','0','0','0')", Loja)
        ' Built only up to its licence check, then given the store's licence data, so its
        ' constructor does not refuse.
        Dim produtos = CType(TelasAposLicenca.AteALicenca(GetType(GwCadastro.cls_produtos)), GwCadastro.cls_produtos)
        TelasAposLicenca.LicencaDaLoja(produtos, Loja)
        produtos.IdLoja = Loja
        ' Product 5 carries 10 as its reference, so a look-up by reference would also find it.
        produtos.DadosGerais.CodigoProduto = 10
        ' The load reads the licence file again further on and refuses there; the code is taken from the row found before.
        Assert.StartsWith(SemLicenca, Assert.ThrowsAny(Of Exception)(Function() produtos.PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.SERVIDOR, True, False, True, True, "", False)).Message)
        ' Only the product whose code is 10 was found before the refusal, so the reference match
        ' was not taken.
        Assert.Equal("SUCO", Assert.Single(produtos.DtProdutosPesquisa.Rows.Cast(Of DataRow))("descricao"))
        ' The code is left as the row found, 10.
        Assert.Equal(10, produtos.DadosGerais.CodigoProduto)
    End Sub

    <Fact>
    Public Sub GrupoFiscalCadastradoEncontradoAlteradoEExcluido()
        Dim grupo As New GwCadastro.cls_grupo_fiscal With {.IdLoja = Loja, .Categoria = "BEBIDAS", .DocumentoFiscal = GwCadastro.TipoDocumentoFiscal.NFCE,
            .UfOrigem = "RJ", .UfDestino = "RJ", .CodigoOperadorLogado = 7, .NomeOperadorLogado = "ANA SOUZA", .NaturezaOperacao = "VENDA"}
        ' A new group returns its id, which must be positive.
        Dim id = grupo.Gravar()
        Assert.True(id > 0)
        Assert.Equal("BEBIDAS", grupo.CarregaGridGrupoFiscal().Rows(0)("categoria"))

        grupo.NaturezaOperacao = "VENDA DE MERCADORIA"
        ' Saving again returns the same id, so the existing row was updated rather than a second
        ' one inserted.
        Assert.Equal(id, grupo.Gravar())
        ' A fresh object keyed by category, document and both states reads back the saved nature.
        Dim lido As New GwCadastro.cls_grupo_fiscal With {.IdLoja = Loja, .Categoria = "BEBIDAS", .DocumentoFiscal = GwCadastro.TipoDocumentoFiscal.NFCE, .UfOrigem = "RJ", .UfDestino = "RJ"}
        Assert.True(lido.CarregaVariaveis())
        Assert.Equal("VENDA DE MERCADORIA", lido.NaturezaOperacao)

        ' Excluir reports success, and the grid then holds no group.
        Assert.True(grupo.Excluir())
        Assert.Equal(0, grupo.CarregaGridGrupoFiscal().Rows.Count)
    End Sub

    <Fact>
    Public Sub UnidadeGravadaPedeALicenca()
        Dim unidade As New GwCadastro.cls_produtos_unidades With {.IdLoja = Loja, .Unidade = "CX", .Descricao = "CAIXA", .CodigoOperador = 7, .NomeOperador = "ANA SOUZA"}
        ' Saving a unit is refused before anything is written.
        Assert.StartsWith(SemLicenca, Assert.ThrowsAny(Of Exception)(Sub() unidade.GravarUnidade()).Message)
        Assert.Equal(0, unidade.CarregaGridUnidades().Rows.Count)
        ' A unit already there is found by the form's list and its check.
        ambiente.Consulta("INSERT INTO gw_estoque_unidade(unidade,descricao,idloja,excluido) VALUES('CX','CAIXA',@p0,0)", Loja)
        Assert.Equal("CX", unidade.CarregaGridUnidades().Rows(0)("unidade"))
        Assert.True(unidade.VerificaSeUnidadeExiste())
        ' Deleting is refused the same way.
        Assert.StartsWith(SemLicenca, Assert.ThrowsAny(Of Exception)(Sub() unidade.ExcluirUnidade()).Message)
    End Sub

    <Fact>
    Public Sub FormaDePagamentoGravadaPedeALicenca()
        Dim forma As New GwCadastro.cls_formas_pagamento With {.IdLoja = Loja, .Descricao = "PIX"}
        ' The refusal leaves no payment method for the store.
        Assert.StartsWith(SemLicenca, Assert.ThrowsAny(Of Exception)(Sub() forma.GravarFormasRecebimento()).Message)
        Assert.Equal(0, ambiente.Consulta("SELECT id FROM gw_formas_recebimento WHERE idloja=@p0", Loja).Rows.Count)
    End Sub

    <Fact>
    Public Sub GrupoESubgrupoGravadoPedeALicenca()
        Dim grupo As New GwCadastro.cls_cadastro_grupo_subgrupo With {.IdLoja = Loja, .Grupo = "BEBIDAS", .SubGrupo = "SUCOS", .CodigoOperador = 7, .NomeCompleto = "ANA SOUZA"}
        ' No group row is written either.
        Assert.StartsWith(SemLicenca, Assert.ThrowsAny(Of Exception)(Sub() grupo.Gravar()).Message)
        Assert.Equal(0, ambiente.Consulta("SELECT id FROM gw_grupo WHERE idloja=@p0", Loja).Rows.Count)
    End Sub

    <Fact>
    Public Sub ClienteGravadoPedeALicenca()
        Dim cliente As New GwCadastro.cls_clientes With {.IdLoja = Loja, .Nome = "MARIA", .SobreNome = "SILVA"}
        ' No client row is written either.
        Assert.StartsWith(SemLicenca, Assert.ThrowsAny(Of Exception)(Function() cliente.GravaCliente()).Message)
        Assert.Equal(0, ambiente.Consulta("SELECT id FROM gw_clientes WHERE idloja=@p0", Loja).Rows.Count)
    End Sub

    <Fact>
    Public Sub ClientesDaRevendaPedidosEGravadosNaLojaDada()
        ' The maintenance's reseller import asks the provider (here a listener, through the provider setting) for the store's
        ' clients and writes them under that store.
        Dim livre As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        ' Port 0 lets the system pick a free port; the listener is stopped right away so
        ' HttpListener can take that port.
        livre.Start()
        Dim url = "http://127.0.0.1:" & CType(livre.LocalEndpoint, Net.IPEndPoint).Port
        livre.Stop()
        Using provedor As New Net.HttpListener
            provedor.Prefixes.Add(url & "/")
            provedor.Start()
            ' Serves one request with a one-client JSON body and returns the path that was asked
            ' for.
            Dim rota = provedor.GetContextAsync().ContinueWith(Function(t)
                                                                   Dim corpo = Text.Encoding.UTF8.GetBytes("{""clientes"":[{""codigo_cliente"":501,""nome"":""MARIA"",""nome_operador"":""ANA SOUZA"",""codigo_operador"":7}]}")
                                                                   t.Result.Response.OutputStream.Write(corpo, 0, corpo.Length)
                                                                   t.Result.Response.Close()
                                                                   Return t.Result.Request.Url.AbsolutePath
                                                               End Function)
            ' Points the provider setting at the local listener.
            Call New CytaRio.Funcoes().GravaArquivoINI("", "URLS", "PROVEDOR", url)
            Call New GwCadastro.cls_clientes().ModulacaoRevenda(Loja)
            ' Result waits for the served request; the path must end with the store number.
            Assert.Equal("/api/sistema/GetClientesRevenda/" & Loja, rota.Result)
        End Using
        ' The client from the answer is written under the given store with its own code 501.
        Assert.Equal("MARIA", ambiente.Consulta("SELECT nome FROM gw_clientes WHERE idloja=@p0 AND codigo_cliente=501", Loja).Rows(0)(0))
    End Sub

    <Fact>
    Public Sub OndeConheceuComApostrofoGravadoUmaVez()
        Dim cliente As New GwCadastro.cls_clientes With {.IdLoja = Loja, .CodigoOperador = 7, .NomeOperador = "ANA SOUZA"}
        ' Gives the client object the store's licence data so the save is not refused.
        TelasAposLicenca.LicencaDaLoja(cliente, Loja)
        cliente.GravarOndeConheceuCadastrado("PINGO D'AGUA")
        Dim linha = Assert.Single(cliente.CarregaOndeConheceuCadastrado().Rows.Cast(Of DataRow))
        ' The apostrophe is dropped, the operator's name is saved with the entry, and Single shows
        ' it was saved once.
        Assert.Equal("PINGO DAGUA ANA SOUZA", linha("onde_conheceu") & " " & linha("nome_operador"))
    End Sub

    <Fact>
    Public Sub ContatoAdicionalExcluidoPelaTela()
        ' The client form's contacts tab deletes the contact picked in its grid (the registry's client object made as its
        ' constructor makes it).
        ambiente.Consulta("INSERT INTO gw_contatos_gerais(idloja,codigo_setor,descricao_setor,nome_contato,excluido) VALUES(@p0,'41','CLIENTES','JOSE',0)", Loja)
        Dim cadastro = TelasAposLicenca.Cadastro(Loja)
        cadastro.Cliente = New GwCadastro.cls_clientes
        Using tela = TelasAposLicenca.Tela(Of GwCadastro.frm_clientes_cadastro_novo)(cadastro, Loja, "CriaColunasGrids")
            tela.CodigoOperadorLogado = 7
            ' The operator's name is a private field of the form, so it is set through reflection.
            GetType(GwCadastro.frm_clientes_cadastro_novo).GetField("NomeOperadorLogado", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).SetValue(tela, "ANA SOUZA")
            ' Matches the contact's sector code, so the grid loads that contact.
            Teclas.Campo(Of Control)(tela, "txtCodigo").Text = "41"
            tela.CarregaGridContatosAdicionais()
            ' Answers Yes to the delete confirmation.
            Using mensagens As New RespondeMensagens(DialogResult.Yes)
                tela.ExcluirContato()
                Assert.True(mensagens.Disse("O contato foi excluído com sucesso!"), mensagens.ToString())
            End Using
        End Using
        ' The contact row stays, marked as deleted.
        Assert.Equal(1, CInt(ambiente.Consulta("SELECT excluido FROM gw_contatos_gerais WHERE idloja=@p0", Loja).Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub LimparContatoAdicionalMantemOContatoPrincipal()
        Dim cadastro = TelasAposLicenca.Cadastro(Loja)
        cadastro.Cliente = New GwCadastro.cls_clientes
        Using tela = TelasAposLicenca.Tela(Of GwCadastro.frm_clientes_cadastro_novo)(cadastro, Loja, "CriaColunasGrids")
            ' The load's combo lists (NovoFormLoad), then the main and the additional contact's phones as typed.
            tela.CarregarListaDeCombos()
            Teclas.Campo(Of Control)(tela, "txtTelefoneContato").Text = "33334444"
            Teclas.Campo(Of Control)(tela, "txtTelefoneContatosAdicionais").Text = "55556666"
            Using mensagens As New RespondeMensagens(DialogResult.OK)
                ' Clearing shows no message box.
                tela.LimparCamposContatosAdicionais()
                Assert.Empty(mensagens.Textos)
            End Using
            ' The main contact's phone is kept; only the additional one is cleared.
            Assert.Equal("33334444", Teclas.Campo(Of Control)(tela, "txtTelefoneContato").Text)
            Assert.Equal("", Teclas.Campo(Of Control)(tela, "txtTelefoneContatosAdicionais").Text)
        End Using
    End Sub

    <Fact>
    Public Sub TecladoTouch_FocoNaTeclaEnterNaoEnviaEnter()
        ' The client form's touch keyboard (CarregaTecladoTouch: TopLevel False), holding the field it types into.
        Using tela As New Form With {.ShowInTaskbar = False}
            Dim campo As New DevExpress.XtraEditors.TextEdit
            ' A keyboard that is not top level can sit inside the host form as a child control.
            Dim teclado As New GwCadastro.frm_teclado_alfanumerico(tela) With {.TopLevel = False}
            tela.Controls.AddRange({campo, teclado})
            tela.Show()
            teclado.Show()
            Application.DoEvents()
            ' The keyboard now types into this field.
            teclado.ReceberCampo(campo)
            Dim entradas = 0
            ' Counts focus entries into the field from here on.
            AddHandler campo.Enter, Sub(s, e) entradas += 1
            ' Tabbing or clicking onto the Enter key moves the focus onto it first: that alone sends nothing to the field.
            Dim teclaEnter = Teclas.Campo(Of Button)(teclado, "btnEnter")
            teclaEnter.Focus()
            Application.DoEvents()
            ' Focusing the Enter key alone must not send the focus back to the field.
            Assert.Equal(0, entradas)
            ' Its click sends Enter to the field, which takes the focus back.
            teclaEnter.PerformClick()
            Application.DoEvents()
            ' Clicking it does send focus back to the field.
            Assert.True(campo.ContainsFocus)
        End Using
    End Sub

    <Fact>
    Public Sub ProdutoPedeALicenca()
        ' cls_produtos reads the licence file as it is made, before any field is set.
        Assert.StartsWith(SemLicenca, Assert.ThrowsAny(Of Exception)(Function() New GwCadastro.cls_produtos()).Message)
    End Sub
End Class
