Imports Xunit

''' <summary>
''' The rights an operator profile grants (gw_perfil_novo.descricao_perfil holds the right's text, as the profile screen lists
''' it from cls_operadores_perfil.PerfilEmBranco) and the places that read them by number or by text: the product screen's
''' buttons of the units, print-sector and observation screens, the profile screen's presets, the app operators' list and the
''' rights a store that is not a reseller master does not list. Store 9204; the screens as the program holds them after its
''' licence check (TelasAposLicenca).
''' </summary>
Public Class PerfisTests
    Implements IClassFixture(Of AmbienteCadastro), IDisposable

    Private ReadOnly ambiente As AmbienteCadastro
    Private Const Loja As Integer = 9204

    Public Sub New(a As AmbienteCadastro)
        ambiente = a
        ambiente.LimpaLoja(Loja, "gw_usuarios", "gw_perfil_novo")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ambiente.LimpaLoja(Loja, "gw_usuarios", "gw_perfil_novo")
    End Sub

    ''' <summary>The profile object of a registry made after the licence check, for the store and profile.</summary>
    Private Shared Function PerfilDaLoja(nomePerfil As String) As GwCadastro.cls_operadores_perfil
        Dim perfil = TelasAposLicenca.Cadastro(Loja).Operadores.PerfilCadastro
        perfil.IdLoja = Loja
        perfil.NomePerfil = nomePerfil
        perfil.NomeOperador = "ANA SOUZA"
        perfil.PerfilGravar = True
        Return perfil
    End Function

    ''' <summary>An operator of the profile as the operator form saves it (its numbers and dates filled).</summary>
    Private Sub InsereOperador(codigo As Integer, perfil As String)
        ambiente.InsereOperador(Loja, codigo, "1", perfil, "OPERADOR", CStr(codigo))
        ambiente.Consulta("UPDATE gw_usuarios SET pontos='0',salario='0',admissao=CURDATE(),dispensa='2000-01-01',data_nascimento='1990-01-01' WHERE idloja=@p0 AND codigo=@p1", Loja, codigo)
    End Sub

    ''' <summary>Grants the profile each text as the profile screen lists it (its template row), with the view right.</summary>
    Private Shared Sub Concede(nomePerfil As String, ParamArray textos As String())
        Dim perfil = PerfilDaLoja(nomePerfil)
        Dim modelo = perfil.PerfilEmBranco()
        For Each texto In textos
            Dim linha = Assert.Single(modelo.Select("descricao_perfil='" & texto & "'"))
            perfil.PerfilTexto = texto
            perfil.Grupo = CStr(linha("grupo_perfil"))
            perfil.Visualizar = True
            perfil.GravarDados()
        Next
    End Sub

    ''' <summary>
    ''' The product screen's buttons pass the numbers 24, 22 and 15: an operator whose profile was granted the units, print-sector
    ''' and observation screens as the profile screen lists them goes on to open each screen (which, kept in GwCadastro's module
    ''' whose fields make a registry object reading the licence file, stops there on this PC: the code logs that refusal); one
    ''' whose profile lacks them gets the screen's message.
    ''' </summary>
    <Fact>
    Public Sub BotoesDoProduto_AbremAsTelasComOsDireitosDoPerfil()
        InsereOperador(31, "ESTOQUE")
        InsereOperador(32, "CAIXA")
        Concede("ESTOQUE", "Tela Cadastro Unidades", "Tela Cadastro Setor Impressao", "Tela Cadastro Observacao")
        Dim telas = {"btnAdicionarUnidadeVenda", "btnAdicionarSetorImpressao", "btnAdicionaObservacao"}
        Using produto = TelasAposLicenca.Tela(Of GwCadastro.frm_cadastro_produto)(TelasAposLicenca.Cadastro(Loja), Loja, "CriaColunasGridProdutos")
            For Each operador In {31, 32}
                produto.CodigoOperadorLogado = operador
                For Each botao In telas
                    Dim inicio = If(IO.File.Exists(CytaRio.Funcoes.ArquivoLogErros), New IO.FileInfo(CytaRio.Funcoes.ArquivoLogErros).Length, 0)
                    Using mensagens As New RespondeMensagens(DialogResult.No)
                        produto.AbreTelasPreCadastro(botao)
                        Dim log = If(IO.File.Exists(CytaRio.Funcoes.ArquivoLogErros), Text.Encoding.UTF8.GetString(IO.File.ReadAllBytes(CytaRio.Funcoes.ArquivoLogErros).Skip(CInt(inicio)).ToArray()), "")
                        Dim abrindo = log.Contains("AbreTelasPreCadastro | interno: Arquivo de licença não foi encontrado!")
                        Assert.Equal(operador = 31, abrindo)
                        Assert.Equal(operador = 32, mensagens.Disse("Sem permissão para acessar este formulário!"))
                    End Using
                Next
            Next
        End Using
    End Sub

    ''' <summary>The Gerente preset ticks the groups it names, Cadastros among them, but not the profiles' own right.</summary>
    <Fact>
    Public Sub PresetGerente_DeixaOCadastroDePerfisDeFora()
        Using tela = TelasAposLicenca.Tela(Of GwCadastro.frm_operadores_perfil)(TelasAposLicenca.Cadastro(Loja), Loja, "CriaColunasGrid")
            GetType(GwCadastro.frm_operadores_perfil).GetField("idLojaCadastro", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).SetValue(tela, Loja)
            tela.PreCadastroPerfil("Gerente")
            Dim linhas = CType(Teclas.Campo(Of DevExpress.XtraGrid.GridControl)(tela, "grdControlPerfil").DataSource, DataTable)
            Dim marcado = Function(texto As String) CBool(Assert.Single(linhas.Select("descricao_perfil='" & texto & "'"))("visualizar"))
            Assert.False(marcado("Cadastro de Perfis"))
            Assert.Equal("Cadastros", Assert.Single(linhas.Select("descricao_perfil='Cadastro de Perfis'"))("grupo_perfil"))
            Assert.True(marcado("Cadastro Operador Novo"))
        End Using
    End Sub

    ''' <summary>The app operators' list gives each of its flags to an operator whose profile was granted the flag's text.</summary>
    <Fact>
    Public Sub OperadoresDoApp_CadaDireitoConcedidoDaSeuIndicador()
        ambiente.InsereOperador(Loja, 31, "1", "GARCOM", "ANA", "SOUZA")
        Concede("GARCOM", "Permitir Acesso as Configurações", "Permitir Excluir Produtos", "Permitir Transferencias de Mesa",
                "Permitir Fechamento de Conta", "Permitir Fechamento Sem Serviço", "Permitir Visualizar Cupons", "Permitir Cancelar Ultimo Cupom",
                "Permitir Aplicar Descontos", "Visualizar totais do Mapa Salão", "Permitir Reabertura de Mesas", "Permitir Agrupar / Desagrupar Mesa ou Cartão")
        Dim operadores As New GwCadastro.cls_operadores With {.IdLoja = Loja}
        Dim linha = Assert.Single(operadores.AppCarregaOperadores().Rows.Cast(Of DataRow))
        For Each indicador In {"configuracoes", "cancelar_comanda", "transferir_comanda", "fechar_conta", "fechar_conta_sem_servico", "permitir_visualizar_cupons",
                               "permitir_cancelar_ultimo_cupom", "permitir_aplicar_descontos", "visualizar_totais_mapa_salao", "permitir_reabertura_de_mesas",
                               "permitir_agrupar_desagrupar_mesa_ou_cartao"}
            Assert.True(CBool(linha(indicador)), indicador)
        Next
    End Sub

    ''' <summary>
    ''' A reseller master store lists the reseller registration; another store lists it neither from the template nor from a row
    ''' the profile holds, which stays in the table.
    ''' </summary>
    <Fact>
    Public Sub CadastroDeRevenda_SoNaLojaRevendaMaster()
        Dim master = PerfilDaLoja("GERENTE")
        TelasAposLicenca.LicencaDaLoja(master, Loja).Cliente(0).DadosFiscais.RevendaMaster = True
        Assert.Single(master.CarregaDadosGrid().Select("descricao_perfil='Cadastro de Revenda'"))

        ambiente.Consulta("INSERT INTO gw_perfil_novo(idloja,nome_perfil,descricao_perfil,grupo_perfil,perfil_enum,visualizar,registro_excluido) VALUES(@p0,'GERENTE','Cadastro de Revenda','Cadastros','CADASTRO_REVENDAS',1,0)", Loja)
        Dim outra = PerfilDaLoja("GERENTE")
        Dim grade = outra.CarregaDadosGrid()
        Assert.Empty(grade.Select("descricao_perfil='Cadastro de Revenda'"))
        Assert.NotEmpty(grade.Select("descricao_perfil='Cadastro de Perfis'"))
        Assert.Equal(1, ambiente.Consulta("SELECT id FROM gw_perfil_novo WHERE idloja=@p0 AND descricao_perfil='Cadastro de Revenda'", Loja).Rows.Count)
    End Sub
End Class
