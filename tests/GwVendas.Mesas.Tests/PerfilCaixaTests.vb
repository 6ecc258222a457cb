Imports GwOffice.EnumGw
Imports Xunit

''' <summary>
''' The profile screen's Caixa preset (020 frm_operadores_perfil.PreCadastroPerfil) ticks its 14 rights; the profile saved with it
''' lets the store's cashier through the checks of the sales program (cls_funcoes_locais.VerificaNivelAcessoUsuario) that guard
''' them, without the login a missing right asks for.
''' </summary>
Public Class PerfilCaixaTests
    Inherits TestesMesas

    Private Shared ReadOnly DireitosDoCaixa As String() = {"Permitir Abertura de Caixas", "Permitir Acesso ao Caixa Delivery", "Permitir Acesso a Central de Delivery",
        "Permitir Alterar Quantidade", "Permitir Fechamento de Caixa", "Permitir Visualizar Mapa de Cartões", "Permitir Bloquear/Desbloquear Cartões",
        "Permitir Reabertura de Mesas", "Permitir Liberar Mesa/Cartão Abertos", "Permitir Incluir Troco", "Permitir Acesso a Area Administrativa TEF",
        "Permitir Fechamento de Conta", "Permitir Abrir Gaveta de Dinheiro", "Permitir Abrir Sistema Caixa"}

    <Fact>
    Public Sub PresetCaixa_MarcaOsQuatorzeDireitosQueAsTelasDeVendasVerificam()
        Dim cadastro = CType(AmbienteMesas.Global_("cadastro"), GwCadastro.Operacoes)
        cadastro.Operadores.CodigoOperador = AmbienteMesas.Operador
        cadastro.Operadores.NomeCompleto = "ANA SOUZA"
        Using tela = TelasAposLicenca.Tela(Of GwCadastro.frm_operadores_perfil)(cadastro, AmbienteMesas.Loja, "CriaColunasGrid")
            ' What AbreTelaOperadorPerfil sets on the screen: the store and the operator's right to save.
            For Each campo In {New KeyValuePair(Of String, Object)("idLojaCadastro", AmbienteMesas.Loja), New KeyValuePair(Of String, Object)("PerfilGravar", True)}
                GetType(GwCadastro.frm_operadores_perfil).GetField(campo.Key, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).SetValue(tela, campo.Value)
            Next
            tela.PreCadastroPerfil("Caixa")
            Dim linhas = CType(Teclas.Campo(Of DevExpress.XtraGrid.GridControl)(tela, "grdControlPerfil").DataSource, DataTable)
            Dim marcados = linhas.Rows.Cast(Of DataRow).Where(Function(r) CBool(r("visualizar"))).Select(Function(r) CStr(r("descricao_perfil")))
            Assert.Equal(DireitosDoCaixa.OrderBy(Function(t) t), marcados.OrderBy(Function(t) t))
            ' The screen's Gravar reads the licence file for its log's transaction code first (cls_gw_log.GerarCodigoTransacao):
            ' on this PC it stops there, writing nothing; the rows it would save (its gw_perfil_novo list) are saved as it saves them.
            Using mensagens As New RespondeMensagens()
                tela.Gravar()
            End Using
            Assert.Contains("Arquivo de licença não foi encontrado!", ambiente.LogErros())
            Assert.Equal(0, ambiente.Consulta("SELECT id FROM gw_perfil_novo WHERE idloja=@p0", AmbienteMesas.Loja).Rows.Count)
            cadastro.Operadores.PerfilCadastro.NomePerfil = "CAIXA"
            cadastro.Operadores.PerfilCadastro.GravarDados(linhas.Rows.Cast(Of DataRow).Select(
                Function(r) New GwOffice.Models.gw_perfil_novo With {.idloja = AmbienteMesas.Loja, .nome_perfil = "CAIXA", .grupo_perfil = CStr(r("grupo_perfil")),
                    .descricao_perfil = CStr(r("descricao_perfil")), .perfil_enum = [Enum].GetName(GetType(DescricaoPerfilEnum), New CytaRio.Funcoes().GetEnumPelaDescricao(Of DescricaoPerfilEnum)(CStr(r("descricao_perfil")))),
                    .visualizar = If(CBool(r("visualizar")), 1, 0), .gravar = If(CBool(r("gravar")), 1, 0), .editar = If(CBool(r("editar")), 1, 0),
                    .excluir = If(CBool(r("excluir")), 1, 0), .codigo_operador = AmbienteMesas.Operador, .nome_operador = "ANA SOUZA"}).ToList())
        End Using
        Assert.Equal(14, ambiente.Consulta("SELECT id FROM gw_perfil_novo WHERE idloja=@p0 AND nome_perfil='CAIXA' AND visualizar=1", AmbienteMesas.Loja).Rows.Count)

        ' The till opening (frm_checagem_emissor_fiscal), the table screens' quantity change, card block, entry release, summary
        ' and reopening (keyboard and entry screens); the till keys, whose check opens their screens, are TeclasDoCaixaTests'.
        ambiente.VendasFuncoes.Abertura.PerfilOperadorCaixa = "CAIXA"
        Dim funcoesLocais = CType(AmbienteMesas.Global_("funcoesLocais"), GwVendas.cls_funcoes_locais)
        For Each setor In {DescricaoPerfilEnum.CAIXA_ABERTURA, DescricaoPerfilEnum.Gw_Formulario_Frm_Mesa_AlteraQuantidade, DescricaoPerfilEnum.ModuloMesaCartaoBloqueio,
                           DescricaoPerfilEnum.ModuloMesaCartaoDesbloqueio, DescricaoPerfilEnum.ModuloMesaCartaoResumo, DescricaoPerfilEnum.mesacartao_reabertura,
                           DescricaoPerfilEnum.Vendas_Mesa_Reabrir_Mesa_Fechada}
            Using mensagens As New RespondeMensagens(DialogResult.No)
                Assert.True(funcoesLocais.VerificaNivelAcessoUsuario(setor), setor.ToString() & ": " & mensagens.ToString())
                Assert.True(cadastro.Operadores.PerfilVisualizar)
                Assert.Empty(mensagens.Textos)
            End Using
        Next
    End Sub
End Class
