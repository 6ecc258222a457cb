Imports Xunit
Imports GwVendas
Imports GwOffice.EnumGw
Imports GwVendas.Delivery.Tests.AmbienteDelivery

''' <summary>
''' The elevated menu (frm_menu_elevado_touch: each option after the operator's permission check,
''' cls_funcoes_locais.VerificaNivelAcessoUsuario), company data and logo, the update offer and the background checks of the
''' loading screen (frm_load_sistema).
''' </summary>
Public Class MenuElevadoTests
    Inherits TestesDelivery

    Public Sub New(a As AmbienteDelivery)
        MyBase.New(a)
        ambiente.Banco.Consulta("DELETE FROM gw_perfil_novo WHERE idloja=@p0", Loja)
        mdl_formularios.vendasFuncoes.Abertura.PerfilOperadorCaixa = "CAIXA"
        mdl_formularios.cadastro.Operadores.CodigoOperador = Operador
        ambiente.MarcaLog()
    End Sub

    ''' <summary>The profile CAIXA's right on a permission, as the profile screen saves it.</summary>
    Private Sub Permite(perfil As DescricaoPerfilEnum, visualizar As Boolean)
        ambiente.Banco.Consulta("INSERT INTO gw_perfil_novo(idloja,descricao_perfil,nome_perfil,perfil_enum,visualizar,gravar,editar,excluir,registro_excluido) VALUES(@p0,@p1,'CAIXA',@p2,@p3,@p3,@p3,@p3,0)",
                                Loja, New CytaRio.Funcoes().GetDescricaoEnum(perfil), perfil.ToString(), If(visualizar, 1, 0))
    End Sub

    ''' <summary>Clicks an option of the menu as the operator does (its Click handler).</summary>
    Private Sub Escolhe(menu As frm_menu_elevado_touch, texto As String)
        Dim botao = menu.pnlOpcoes.Controls.OfType(Of DevExpress.XtraEditors.SimpleButton)().First(Function(b) b.Text = texto)
        Chama(menu, "btnOpcao_Click", botao, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' With the right to see it, "Dados da Empresa" opens the company screen, and the approving operator becomes the manager.
    ''' The company's data shown there come from a new read of the licence file (FormataDadosEmpresa(True)): refused here.
    ''' </summary>
    <Fact>
    Public Sub OpcaoPermitida_AbreATela()
        Permite(DescricaoPerfilEnum.Configuracao_Desktop, True)
        Dim dadosVistos = ""
        Using menu As New frm_menu_elevado_touch, janela As New OperaJanela(Of frm_dados_empresa)(Sub(f)
                                                                                                   dadosVistos = f.lblDadosEmpresa.Text
                                                                                                   f.Fechar()
                                                                                               End Sub)
            Escolhe(menu, "Dados da Empresa")
            Assert.True(janela.Executou, String.Join(" || ", mensagens.Textos) & ambiente.ErrosGravados())
        End Using
        Assert.Equal("", dadosVistos)
        Assert.Contains(SemLicenca, ambiente.ErrosGravados())
        Assert.Equal(Operador, mdl_formularios.vendasFuncoes.Abertura.CodigoGerente)
    End Sub

    ''' <summary>
    ''' Without the right to see it, the menu asks for another operator's login: the login screen (GwCadastro's module, whose
    ''' forms read the licence file as they are made) stops on the licence (its module's initialiser fails; the code shows its error), and the screen does not open.
    ''' </summary>
    <Fact>
    Public Sub OpcaoSemPermissao_PedeLoginENaoAbre()
        Permite(DescricaoPerfilEnum.Configuracao_Desktop, False)
        Dim abriu = False
        Using menu As New frm_menu_elevado_touch,
              empresa As New OperaJanela(Of frm_dados_empresa)(Sub(f)
                                                                 abriu = True
                                                                 f.Fechar()
                                                             End Sub)
            Escolhe(menu, "Dados da Empresa")
        End Using
        Assert.Single(mensagens.Textos)
        Assert.Contains("GwVendas.cls_funcoes_locais.VerificaNivelAcessoUsuario | interno: " & SemLicenca, ambiente.ErrosGravados())
        Assert.False(abriu)
    End Sub

    ''' <summary>
    ''' A report family chosen in the menu (opened at start-up) is the family the report screen opens, past the profile's
    ''' right on it: its title and its own layouts.
    ''' </summary>
    <Fact>
    Public Sub OpcaoDeRelatorio_AbreAFamilia()
        Permite(DescricaoPerfilEnum.TelaPagamentoRetirada, True)
        mdl_formularios.relatorioSelecionado = 0
        Dim titulo = ""
        Dim opcoes As New List(Of String)
        Using menu As New frm_menu_elevado_touch With {.opcaoAberturaSistema = OpcaoAberturaMenuEnum.ABERTURA_SISTEMA},
              janela As New OperaJanela(Of frm_relatorio_base)(Sub(f)
                                                                   titulo = f.lciGrid.Text
                                                                   opcoes.AddRange(f.cboSelecaoRelatorio.Properties.Items.Cast(Of Object).Select(Function(i) CStr(i)))
                                                               End Sub)
            Escolhe(menu, New CytaRio.Funcoes().GetDescricaoEnum(DescricaoPerfilEnum.TelaPagamentoRetirada))
            Assert.True(janela.Executou, String.Join(" || ", mensagens.Textos) & ambiente.ErrosGravados())
        End Using
        Assert.Equal("Pagamentos Listagem", titulo)
        Assert.Contains("Retiradas Listagem", opcoes)
    End Sub

    ''' <summary>
    ''' A registration chosen in the menu reaches the permission check with its sector, whose Case opens the discount
    ''' registration of GwCadastro: its form reads the licence file as it is made and stops there with the code's message.
    ''' </summary>
    <Fact>
    Public Sub OpcaoDeCadastro_VerificaOSetorEAbreATela()
        Permite(DescricaoPerfilEnum.NOVO_DESCONTO, True)
        Using menu As New frm_menu_elevado_touch
            Escolhe(menu, New CytaRio.Funcoes().GetDescricaoEnum(DescricaoPerfilEnum.NOVO_DESCONTO))
        End Using
        Assert.Equal(DescricaoPerfilEnum.NOVO_DESCONTO, mdl_formularios.cadastro.Operadores.SetorPermissao)
        Assert.Equal(Operador, mdl_formularios.vendasFuncoes.Abertura.CodigoGerente)
        Assert.Contains("GwVendas.cls_funcoes_locais.VerificaNivelAcessoUsuario | interno: " & SemLicenca, ambiente.ErrosGravados())
    End Sub

    ''' <summary>The company logo: saved to the store's settings (its download address); removed, the setting is cleared.</summary>
    <Fact>
    Public Sub LogoDaEmpresa_GravaERemove()
        Using form As New frm_dados_empresa
            form.NovoFormLoad()
            form.pcLogo.Image = New Bitmap(40, 20)
            form.Gravar()
            Assert.Equal("/GwApiPdv/api/util/download/?arquivo=imagens/logo/" & Loja & ".jpg", LogoGravado())
            Clica(form, "btnExcluiLogo_Click")
            form.Gravar()
            Assert.Equal("", LogoGravado())
        End Using
        Assert.Equal(2, mensagens.Textos.Where(Function(t) t.Contains("Operação concluída com sucesso!")).Count())
    End Sub

    Private Function LogoGravado() As String
        Return CStr(ambiente.Banco.Consulta("SELECT logo FROM mirevel WHERE idloja=@p0", Loja).Rows(0)(0))
    End Function
End Class
