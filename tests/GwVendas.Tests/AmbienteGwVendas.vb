Imports System.Reflection
Imports GwVendas

''' <summary>
''' The sales program's shared state (GwVendas.mdl_formularios) as the program holds it after its licence check, for one store
''' and till: what CarregaFormularios creates (the objects that read the licence file while they are made are made as
''' AmbienteVendas.AposLicenca makes them), the licence objects' Cliente list filled as a valid file would, and the steps that
''' frm_load_sistema.CarregaDadosSistema runs after ValidacaoLicenca (opening date, master code, version, configuration).
''' Link this file with ../TorvaBex.Tests/AmbienteVendas.vb; the test project needs InternalsVisibleTo in GwVendas
''' (019_GwVendas/src/My/AcessoTestes.vb names GwVendas.Tests, GwVendas.Caixa.Tests, GwVendas.Mesas.Tests, GwVendas.Delivery.Tests).
''' </summary>
Public NotInheritable Class AmbienteGwVendas

    ''' <summary>
    ''' CarregaFormularios and the start steps after the licence check. The licence of this PC enables the modules given
    ''' (mesa, cartao, balcao, delivery); the forms of mdl_formularios left from an earlier test are disposed first.
    ''' </summary>
    Public Shared Sub CarregaSistema(ambiente As AmbienteVendas, loja As Integer, numeroCaixa As Integer,
                                     Optional mesa As Boolean = True, Optional cartao As Boolean = True, Optional balcao As Boolean = True,
                                     Optional delivery As Boolean = False)
        DescartaFormularios()
        mdl_formularios.utilitarios = New CytaRio.Funcoes
        mdl_formularios.licenca = Licenca(loja, numeroCaixa, mesa, cartao, balcao, delivery)
        mdl_formularios.licencaValidacao = Licenca(loja, numeroCaixa, mesa, cartao, balcao, delivery)
        mdl_formularios.licencaCadastro = Licenca(loja, numeroCaixa, mesa, cartao, balcao, delivery)
        mdl_formularios.configuracao = New MireVel.Configuracao.Funcoes
        AmbienteVendas.PreencheLicencas(mdl_formularios.configuracao, loja, numeroCaixa)
        mdl_formularios.funcoesLocais = New cls_funcoes_locais
        mdl_formularios.cadastro = CType(AmbienteVendas.AposLicenca(GetType(GwCadastro.Operacoes), loja), GwCadastro.Operacoes)
        AmbienteVendas.PreencheLicencas(mdl_formularios.cadastro, loja, numeroCaixa)
        mdl_formularios.vendasFuncoes = ambiente.NovaVendas(loja, numeroCaixa)
        mdl_formularios.Tef = New GwTef.Gw.TefOperacoes
        AmbienteVendas.PreencheLicencas(mdl_formularios.Tef, loja, numeroCaixa)
        mdl_formularios.impressor = New GwDllImpressor.Impressor
        PreencheLicencaDe(mdl_formularios.impressor, loja, numeroCaixa)
        ' frm_load_sistema.CarregaDadosSistema after ValidacaoLicenca.
        mdl_formularios.utilitarios.ObterConfigServidor()
        mdl_formularios.vendasFuncoes.Abertura.VerificaDataAberturaSistemaAsync().GetAwaiter().GetResult()
        mdl_formularios.licenca.GerarSenhaMaster()
        mdl_formularios.utilitarios.ObterVersaoSistema()
        ' Every licence object read from the one file holds the same modules.
        For Each raiz In New Object() {mdl_formularios.configuracao, mdl_formularios.cadastro, mdl_formularios.vendasFuncoes, mdl_formularios.Tef, mdl_formularios.impressor}
            CopiaModulos(raiz, mdl_formularios.licenca.Cliente(0).Modulos, New HashSet(Of Object))
        Next
        mdl_formularios.configuracao.ObterConfiguracao(0)
        CriaTelasAposLicenca(ambiente, loja, numeroCaixa)
    End Sub

    ''' <summary>Gives every filled licence object reachable from obj the modules of this PC's licence.</summary>
    Private Shared Sub CopiaModulos(obj As Object, modulos As GwLicenca.cls_dados_gerais.cls_modulos, vistos As HashSet(Of Object))
        If obj Is Nothing OrElse Not vistos.Add(obj) Then Return
        If TypeOf obj Is GwLicenca.Gw.Licenca Then
            For Each cliente In CType(obj, GwLicenca.Gw.Licenca).Cliente
                cliente.Modulos = modulos
            Next
        End If
        Dim tipo = obj.GetType()
        While tipo IsNot Nothing AndAlso tipo IsNot GetType(Object)
            If Not {"TorvaBex", "GwLicencaGw", "GwCadastro", "MireVel", "GwFiscal", "GwEstoque", "GwTef", "CytaRio", "GwDllImpressor"}.Contains(tipo.Assembly.GetName().Name) Then Exit While
            For Each campo In tipo.GetFields(BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.DeclaredOnly)
                If campo.FieldType.IsValueType OrElse campo.FieldType Is GetType(String) Then Continue For
                CopiaModulos(campo.GetValue(obj), modulos, vistos)
            Next
            tipo = tipo.BaseType
        End While
    End Sub

    ''' <summary>
    ''' The sale screens as the program has them after its licence check. Two forms that the touch screen's constructor makes (each
    ''' only while its field is Nothing) read the licence file while they are made: frm_mesa_cartao_balcao_teclado
    ''' (licencaCadastro.ObterDadosLicenca, the step before its last) and frm_mapa_salao (its two Vendas fields, before
    ''' InitializeComponent). Their constructors run up to that point; the rest is done here as their source does.
    ''' </summary>
    Public Shared Sub CriaTelasAposLicenca(ambiente As AmbienteVendas, loja As Integer, numeroCaixa As Integer)
        If mdl_formularios.form_mesa_cartao_balcao_teclado Is Nothing Then
            Dim teclado = ConstroiAteALicenca(Of frm_mesa_cartao_balcao_teclado)()
            mdl_formularios.configuracao.MelhoraPerfomance(teclado)
            mdl_formularios.form_mesa_cartao_balcao_teclado = teclado
        End If
        If mdl_formularios.form_mapa_salao Is Nothing Then
            Dim mapa = ConstroiAteALicenca(Of frm_mapa_salao)()
            Dim campo = Function(nome As String) GetType(frm_mapa_salao).GetField(nome, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public)
            campo("vendasMapaSalao").SetValue(mapa, ambiente.NovaVendas(loja, numeroCaixa))
            campo("vendasMapaSalaoProdutos").SetValue(mapa, ambiente.NovaVendas(loja, numeroCaixa))
            campo("dtDadosMapa").SetValue(mapa, New DataTable)
            mapa.fechouTela = True
            mapa.setorDeChamada = SetorChamadaMapaSalao.TELA_LANCAMENTO
            Try
                GetType(frm_mapa_salao).GetMethod("InitializeComponent", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(mapa, Nothing)
                mapa.CriaGrid()
                mdl_formularios.configuracao.MelhoraPerfomance(mapa)
            Catch ex As TargetInvocationException When TypeOf ex.InnerException Is NotSupportedException
                ' The SimpleButton stand-in hands a transparent border colour on to WinForms, which refuses it (NEEDS in the
                ' VENDAS_A report): the map stays as made so far; the sale jobs here do not open it.
            End Try
            mdl_formularios.form_mapa_salao = mapa
        End If
    End Sub

    ''' <summary>An object of T whose constructor has run up to the point where it stops on the missing licence file.</summary>
    Public Shared Function ConstroiAteALicenca(Of T)() As T
        Dim obj = Runtime.Serialization.FormatterServices.GetUninitializedObject(GetType(T))
        Try
            GetType(T).GetConstructor(Type.EmptyTypes).Invoke(obj, Nothing)
        Catch ex As TargetInvocationException When ex.InnerException IsNot Nothing AndAlso ex.InnerException.Message.StartsWith("Arquivo de licença não foi encontrado!")
        End Try
        Return CType(obj, T)
    End Function

    ''' <summary>What the login loop of CarregaDadosSistema copies from a confirmed login (cadastro.Operadores) into the sale engine.</summary>
    Public Shared Sub AposLogin()
        Dim operadores = mdl_formularios.cadastro.Operadores
        With mdl_formularios.vendasFuncoes
            .Abertura.CodigoOperadorAbertura = operadores.CodigoOperador
            .Abertura.NomeOperadorAbertura = operadores.Nome
            .Abertura.SobreNomeOperadorAbertura = operadores.SobreNome
            .Abertura.NomeCompletoOperadorAbertura = operadores.NomeCompleto
            .Abertura.PerfilOperadorCaixa = operadores.Perfil
            .Abertura.UsuarioMasterAtivo = operadores.UsuarioMasterAtivo
            .Abertura.CodigoGerente = operadores.CodigoOperador
            .Abertura.NomeGerente = operadores.NomeCompleto
            .Abertura.NomeCompletoGerente = operadores.NomeCompleto
            .Abertura.PerfilGerente = operadores.Perfil
            .LancamentoDados.CodigoGerente = operadores.CodigoOperador
            .LancamentoDados.NomeGerente = operadores.NomeCompleto
        End With
    End Sub

    ''' <summary>A licence object as ObterDadosLicenca leaves it after a valid file: this store and till, the modules given.</summary>
    Public Shared Function Licenca(loja As Integer, numeroCaixa As Integer, mesa As Boolean, cartao As Boolean, balcao As Boolean, delivery As Boolean) As GwLicenca.Gw.Licenca
        Dim l As New GwLicenca.Gw.Licenca
        AmbienteVendas.PreencheLicencas(l, loja, numeroCaixa)
        With l.Cliente(0).Modulos
            .Mesa = mesa
            .Cartao = cartao
            .Balcao = balcao
            .Delivery = delivery
        End With
        Return l
    End Function

    ''' <summary>Fills the private licence object of a class that holds one (as the print queue's Impressor does).</summary>
    Public Shared Sub PreencheLicencaDe(obj As Object, loja As Integer, numeroCaixa As Integer)
        For Each campo In obj.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public)
            If campo.FieldType Is GetType(GwLicenca.Gw.Licenca) OrElse campo.FieldType Is GetType(MireVel.Configuracao.Funcoes) Then
                If campo.GetValue(obj) Is Nothing Then campo.SetValue(obj, Activator.CreateInstance(campo.FieldType))
                AmbienteVendas.PreencheLicencas(campo.GetValue(obj), loja, numeroCaixa)
            End If
        Next
    End Sub

    ''' <summary>Disposes the forms that mdl_formularios holds and clears their fields, so a test starts as the program does.</summary>
    Public Shared Sub DescartaFormularios()
        For Each campo In GetType(mdl_formularios).GetFields(BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Static)
            If Not GetType(Form).IsAssignableFrom(campo.FieldType) Then Continue For
            Dim f = CType(campo.GetValue(Nothing), Form)
            If f Is Nothing Then Continue For
            Try
                If Not f.IsDisposed Then f.Dispose()
            Catch
            End Try
            campo.SetValue(Nothing, Nothing)
        Next
    End Sub
    ''' <summary>The sale tables of AmbienteVendas plus the print queue, printer sectors and profile rights of the store.</summary>
    Public Shared Sub LimpaLoja(ambiente As AmbienteVendas, loja As Integer)
        ambiente.LimpaLoja(loja)
        For Each tabela In {"gw_impressor", "gw_config_impressor", "gw_perfil_novo", "gw_cadobs", "gw_grupo"}
            ambiente.Consulta("DELETE FROM " & tabela & " WHERE idloja=@p0", loja)
        Next
    End Sub

    ''' <summary>The till issues no fiscal coupon (electronic coupon on, neither NFC-e nor SAT enabled): the fiscal check passes.</summary>
    Public Shared Sub CadastraCaixaSemEmissor(ambiente As AmbienteVendas, loja As Integer, numeroCaixa As Integer,
                                             Optional modulos As String = "mesa_touch=1, mesa_teclador=1, cartao_touch=1, cartao_teclador=1, balcao_touch=1, balcao_teclador=1")
        ambiente.Consulta("UPDATE gw_config_cx SET mesa_touch=0, mesa_teclador=0, cartao_touch=0, cartao_teclador=0, balcao_touch=0, balcao_teclador=0, delivery_teclado=0, " &
                          "cupom_eletronico=1, nfce_habilitado=0, sat_habilitado=0 WHERE idloja=@p0 AND numero_caixa=@p1", loja, numeroCaixa)
        If modulos <> "" Then ambiente.Consulta("UPDATE gw_config_cx SET " & modulos & " WHERE idloja=@p0 AND numero_caixa=@p1", loja, numeroCaixa)
    End Sub

    ''' <summary>A right of a profile, as the profile screen saves it (all four flags).</summary>
    Public Shared Sub InsereDireito(ambiente As AmbienteVendas, loja As Integer, perfil As String, direito As GwOffice.EnumGw.DescricaoPerfilEnum, Optional permitido As Boolean = True)
        ambiente.Consulta("INSERT INTO gw_perfil_novo(idloja,nome_perfil,descricao_perfil,perfil_enum,visualizar,gravar,editar,excluir,registro_excluido) VALUES(@p0,@p1,@p2,@p3,@p4,@p4,@p4,@p4,0)",
                          loja, perfil, New CytaRio.Funcoes().GetDescricaoEnum(direito), CInt(direito), permitido)
    End Sub

    ''' <summary>A sub-group of products as the group screen saves it, and the products' place in it (the tiles list sub-groups that hold a sellable product).</summary>
    Public Shared Sub InsereSubGrupo(ambiente As AmbienteVendas, loja As Integer, subGrupo As String, ordem As Integer, setorImpressao As String, ParamArray produtos As Integer())
        ambiente.Consulta("INSERT INTO gw_grupo(idloja, subgrupo, ordem, excluido, back_color, fore_color) VALUES(@p0, @p1, @p2, 0, '', '')", loja, subGrupo, ordem)
        For Each codigo In produtos
            ambiente.Consulta("UPDATE gw_produto SET subgrupo=@p2, impressao=@p3, nao_visualizar=0, servico=0 WHERE idloja=@p0 AND codigo=@p1", loja, codigo, subGrupo, setorImpressao)
        Next
    End Sub

    ''' <summary>A production sector's printer: a printer of the Windows spooler (its stand-in writes spool_impressao.txt).</summary>
    Public Shared Sub CadastraImpressoraSetor(ambiente As AmbienteVendas, loja As Integer, numeroCaixa As Integer, setor As String, impressora As String)
        ambiente.Consulta("INSERT INTO gw_config_impressor (idloja, numero_caixa, setor, ip_master, modelo_master, comunicacao_master, bip_master, espaco_master, vias_master, impressora_colunas, desativado, copia, contingencia) " &
                          "VALUES (@p0, @p1, @p2, @p3, 'GENERICA', 'SPOOLER', 'NÃO', 0, 1, 48, 0, '0', '0')", loja, numeroCaixa, setor, impressora)
    End Sub

    ''' <summary>
    ''' The login of the sales program: the login loop's settings on cadastro.Operadores (store, sector Gerente, module PDV), then
    ''' the login form shown as Operadores.AbreTelaLogin shows it and typed on its keypad; a refused login leaves the form open and
    ''' the operator closes it. AbreTelaLogin itself keeps its form in GwCadastro.mdl_formularios, whose module fields make an
    ''' Operacoes that reads the licence file: what it copies back into cadastro.Operadores is copied here the same way.
    ''' </summary>
    Public Shared Function Entra(codigo As String, senha As String) As GwCadastro.frm_teclado_senha_acesso
        Dim operadores = mdl_formularios.cadastro.Operadores
        operadores.IdLoja = mdl_formularios.licenca.Cliente(0).DadosFiscais.IdLoja
        operadores.SetorPermissao = GwOffice.EnumGw.DescricaoPerfilEnum.Gerente
        operadores.ModuloSistema = GwCadastro.ModuloSistemaAcesso.PDV
        Dim login As New GwCadastro.frm_teclado_senha_acesso
        login.idLoja = operadores.IdLoja
        login.setorTabelaPerfil = operadores.SetorPermissao
        login.perfilVisualizar = False
        login.perfilEditar = False
        login.PerfilExcluir = False
        login.perfilGravar = False
        login.ativarBiometria = False
        ' Its load reads the licence file (the settings' reader): the refusal goes to the thread-exception handler, as the
        ' desktop's error dialog takes it, and the operator goes on behind it.
        Dim recusas As New List(Of String)
        Dim trata As Threading.ThreadExceptionEventHandler = Sub(s, e) recusas.Add(e.Exception.Message)
        AddHandler Application.ThreadException, trata
        Using passos As New OperaJanela(Of GwCadastro.frm_teclado_senha_acesso)(
            Sub(f)
                Teclas.Pressiona(f, codigo.Select(Function(c) CStr(c)).Concat({"ENTER"}).Concat(senha.Select(Function(c) CStr(c))).Concat({"ENTER"}).ToArray())
                If f.Visible Then CType(Teclas.Controles(f).First(Function(c) c.Name = "btnFechar"), Button).PerformClick()
            End Sub)
            login.ShowDialog()
            RemoveHandler Application.ThreadException, trata
            If passos.Erro IsNot Nothing Then Throw passos.Erro
        End Using
        Xunit.Assert.All(recusas, Sub(m) Xunit.Assert.StartsWith("Arquivo de licença não foi encontrado!", m))
        operadores.CancelamentoPeloOperador = login.cancelamentoPeloOperador
        operadores.ConfirmacaoSenha = login.confirmacaoSenhaLogin
        operadores.UsuarioMasterAtivo = login.usuarioMasterAtivo
        operadores.Nome = login.nomeUsuarioLogado
        operadores.SobreNome = login.sobreNomeUsuarioLogado
        operadores.NomeCompleto = login.nomeCompletoUsuarioLogado
        operadores.Perfil = login.perfilUsuarioLogado
        operadores.CodigoOperador = login.codigoUsuarioLogado
        operadores.SenhaOperador = login.senhaOperadorLogado
        operadores.PerfilVisualizar = login.perfilVisualizar
        operadores.PerfilEditar = login.perfilEditar
        operadores.PerfilExcluir = login.PerfilExcluir
        operadores.PerfilGravar = login.perfilGravar
        If operadores.ConfirmacaoSenha Then AposLogin()
        Return login
    End Function

    ''' <summary>An operator (password 1, as AmbienteVendas.InsereOperador saves it) logs in; its profile gets the Gerente right the login asks.</summary>
    Public Shared Sub EntraComo(ambiente As AmbienteVendas, codigo As Integer)
        Dim loja = CInt(mdl_formularios.licenca.Cliente(0).DadosFiscais.IdLoja)
        Dim perfil = ambiente.Consulta("SELECT perfil FROM gw_usuarios WHERE idloja=@p0 AND codigo=@p1", loja, codigo).Rows(0)(0).ToString
        If ambiente.Consulta("SELECT id FROM gw_perfil_novo WHERE idloja=@p0 AND nome_perfil=@p1 AND perfil_enum=@p2", loja, perfil, CInt(GwOffice.EnumGw.DescricaoPerfilEnum.Gerente)).Rows.Count = 0 Then
            InsereDireito(ambiente, loja, perfil, GwOffice.EnumGw.DescricaoPerfilEnum.Gerente)
        End If
        If Not Entra(CStr(codigo), "1").confirmacaoSenhaLogin Then Throw New InvalidOperationException("login refused")
    End Sub

    ''' <summary>
    ''' The module selection that follows the login: frm_selecao_modulos shown as the login loop shows it, the tile of the module
    ''' (its Módulos + Descricao, e.g. "MesaTouch", "BalcãoTeclado") focused and chosen as a tile click chooses it.
    ''' </summary>
    Public Shared Function EscolheModulo(modulo As String) As frm_selecao_modulos
        If mdl_formularios.form_selecao_modulos Is Nothing Then mdl_formularios.form_selecao_modulos = New frm_selecao_modulos
        Dim selecao = mdl_formularios.form_selecao_modulos
        selecao.Show()
        Espera(Function() selecao.tlViewModulos.RowCount > 0, 5000)
        For i = 0 To selecao.tlViewModulos.RowCount - 1
            If selecao.tlViewModulos.GetRowCellValue(i, "Módulos").ToString & selecao.tlViewModulos.GetRowCellValue(i, "Descricao").ToString = modulo Then
                selecao.tlViewModulos.FocusedRowHandle = i
            End If
        Next
        selecao.SelecionaOpcaoGrid()
        Return selecao
    End Function

    ''' <summary>
    ''' A table or card past the screen's keypad, as frm_teclado_lancamento_mesa_cartao.ValidaLancamento leaves the sale (its
    ''' checks of a closed table and MesaValidaMesaCartao re-read the licence file), and the screen reloaded as NovaVenda then does.
    ''' </summary>
    Public Shared Sub AposTecladoMesaCartao(modulo As CytaRio.ModuloSistema, numero As Integer)
        With mdl_formularios.vendasFuncoes.LancamentoDados
            .Modulo = modulo
            .NumeroTerminalLancamento = CInt(mdl_formularios.licenca.Cliente(0).DadosFiscais.NumeroCaixa)
            .EntregarMesa = 0
            .PosicaoMesa = 0
            .MesaCartao = numero
            .CodigoAtendente = mdl_formularios.vendasFuncoes.Abertura.CodigoOperadorAbertura
        End With
        If mdl_formularios.form_mesa_cartao_balcao_touch IsNot Nothing AndAlso mdl_formularios.form_mesa_cartao_balcao_touch.Visible Then
            mdl_formularios.form_mesa_cartao_balcao_touch.CarregaListagemProdutosVendidos(False)
        End If
    End Sub

    ''' <summary>Lets the forms run (Shown, timers, BeginInvoke) until the condition holds or the time is up.</summary>
    Public Shared Sub Espera(condicao As Func(Of Boolean), Optional milissegundos As Integer = 10000)
        Dim fim = Date.Now.AddMilliseconds(milissegundos)
        While Not condicao() AndAlso Date.Now < fim
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
    End Sub

    ''' <summary>What a printer stand-in wrote in the working folder (spool_impressao.txt, posprinter_impressao.txt).</summary>
    Public Shared Function Impresso(arquivo As String) As String
        Return If(IO.File.Exists(arquivo), IO.File.ReadAllText(arquivo), "")
    End Function
End Class
