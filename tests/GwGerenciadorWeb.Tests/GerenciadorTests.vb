Imports System.IO
Imports System.Reflection
Imports System.Runtime.Serialization
Imports GwGerenciadorWeb
Imports ProvedorServidor
Imports Xunit

''' <summary>
''' The background manager's jobs, run as its threads run them (frm_gerenciador's OperacoesGerenciador, ImportacaoCadastros,
''' BackupSistema, MonitorThread), against the provider's stand-in on 127.0.0.1 ([URLS] PROVEDOR of Gwconfig.ini).
''' </summary>
Public Class GerenciadorTests
    Implements IClassFixture(Of AmbienteVendas), IDisposable

    Private Const Loja As Integer = 9401
    Private Const Caixa As Integer = 1
    Private ReadOnly ambiente As AmbienteVendas
    Private ReadOnly provedor As New ServidorProvedor()

    Public Sub New(a As AmbienteVendas)
        ambiente = a
        Dim utilitarios As New CytaRio.Funcoes
        utilitarios.GravaArquivoINI("", "URLS", "PROVEDOR", provedor.Url)
        ambiente.LimpaLoja(Loja)
        For Each tabela In {"gw_exportacao_solicitacao", "gw_perfil_novo", "gw_fiscal"}
            ambiente.Consulta("DELETE FROM " & tabela & " WHERE idloja=@p0", Loja)
        Next
        ambiente.CadastraConfiguracao(Loja, Caixa)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        provedor.Dispose()
    End Sub

    ''' <summary>
    ''' The manager's cls_gerenciador as frm_gerenciador holds it after the licence check: its constructor stops on this PC
    ''' where it reads the licence file (its sale engine reads it first), so the rest of its construction is done here the
    ''' way its source does it (sale engine and registrations behind the licence, server and configuration loaded).
    ''' </summary>
    Private Function NovoGerenciador() As cls_gerenciador
        Dim g = CType(FormatterServices.GetUninitializedObject(GetType(cls_gerenciador)), cls_gerenciador)
        Try
            GetType(cls_gerenciador).GetConstructor(Type.EmptyTypes).Invoke(g, Nothing)
            Throw New InvalidOperationException("cls_gerenciador was made without a licence file")
        Catch ex As TargetInvocationException When ex.InnerException.Message.StartsWith("Arquivo de licença não foi encontrado!")
        End Try
        Dim campo = Function(nome As String) GetType(cls_gerenciador).GetField(nome, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public)
        If campo("licenca").GetValue(g) Is Nothing Then campo("licenca").SetValue(g, New GwLicenca.Gw.Licenca)
        If campo("configuracao").GetValue(g) Is Nothing Then campo("configuracao").SetValue(g, New MireVel.Configuracao.Funcoes)
        g.vendas = ambiente.NovaVendas(Loja, Caixa)
        campo("cadastro").SetValue(g, AmbienteVendas.AposLicenca(GetType(GwCadastro.Operacoes), Loja))
        For Each nome In {"licenca", "configuracao", "cadastro"}
            AmbienteVendas.PreencheLicencas(campo(nome).GetValue(g), Loja, Caixa)
        Next
        Dim utilitarios = CType(campo("utilitarios").GetValue(g), CytaRio.Funcoes)
        utilitarios.ObterConfigServidor()
        CType(campo("configuracao").GetValue(g), MireVel.Configuracao.Funcoes).ObterConfiguracao()
        g.CaminhoProvedorArquivosFiscais = GwEnum.Urls.UrlProvedorBase & "/funcoesgw/"
        Return g
    End Function

    ''' <summary>What the jobs wrote to the error log (GravaErroGeral), for a failure's message.</summary>
    Private Shared Function Erros() As String
        Return If(File.Exists(CytaRio.Funcoes.ArquivoLogErros), File.ReadAllText(CytaRio.Funcoes.ArquivoLogErros), "")
    End Function

    <Fact>
    Public Sub OGerenciadorParaNaLicencaSemOArquivo()
        Dim erro = Assert.ThrowsAny(Of Exception)(Function() New cls_gerenciador())
        Assert.StartsWith("Arquivo de licença não foi encontrado!", erro.Message)
    End Sub

    ''' <summary>
    ''' A store's export request: sending its registrations (Vendas.GerenciadorWebEnviaCadastro) re-reads the licence file while
    ''' loading them and refuses without it, so nothing reaches the provider and the request stays pending.
    ''' </summary>
    <Fact>
    Public Sub PedidoDeExportacaoDaLojaFicaPendenteSemALicenca()
        ambiente.InsereOperador(Loja, 21, "JOAO", "LIMA")
        ambiente.Consulta("INSERT INTO gw_exportacao_solicitacao(idloja,descricao_setor,envio,gerado,data_agendamento) VALUES(@p0,'Operadores',0,0,NOW())", Loja)
        Dim gerenciador = NovoGerenciador()

        Dim recusa = Assert.ThrowsAny(Of Exception)(Function() gerenciador.vendas.GerenciadorWebEnviaCadastro(idlojaEnvio:=Loja))
        Assert.StartsWith("Arquivo de licença não foi encontrado!", recusa.Message)
        gerenciador.OperacoesGerenciador()

        Assert.DoesNotContain(provedor.Recebidos, Function(r) r.Corpo IsNot Nothing AndAlso r.Corpo.Replace(" ", "").Contains("""setor"":""CADASTRO"""))
        Dim pedido = ambiente.Consulta("SELECT envio,gerado FROM gw_exportacao_solicitacao WHERE idloja=@p0", Loja)
        Assert.Equal(0, CInt(pedido.Rows(0)("envio")))
        Assert.Equal(0, CInt(pedido.Rows(0)("gerado")))
    End Sub

    <Fact>
    Public Sub CadastrosAgendadosSaoBaixadosParaOBanco()
        ambiente.Consulta("INSERT INTO gw_perfil_novo(idloja,nome_perfil,descricao_perfil,visualizar,gravar,editar,excluir,registro_excluido) VALUES(@p0,'ANTIGO','X',1,1,1,1,0)", Loja)
        provedor.AgendaCadastros(Loja, "{""setores"":[{""cardapio"":""Operadores""}]," &
                                       """gw_perfil_novo"":[{""idloja"":" & Loja & ",""nome_perfil"":""GERENTE"",""descricao_perfil"":""Cadastro Clientes"",""visualizar"":1,""gravar"":1,""editar"":0,""excluir"":0}," &
                                       "{""idloja"":" & Loja & ",""nome_perfil"":""CAIXA"",""descricao_perfil"":""Cadastro Clientes"",""visualizar"":1,""gravar"":0,""editar"":0,""excluir"":0}]," &
                                       """retorno"":{""status"":0,""msg"":""""}}")

        NovoGerenciador().DownLoadCadastros(0)

        Dim perfis = ambiente.Consulta("SELECT nome_perfil,gravar FROM gw_perfil_novo WHERE idloja=@p0 ORDER BY nome_perfil", Loja)
        Assert.Equal({"CAIXA", "GERENTE"}, perfis.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("nome_perfil"))).ToArray())
        Assert.Equal(1, CInt(perfis.Rows(1)("gravar")))
        Assert.Contains(CLng(Loja), provedor.Confirmados)
    End Sub

    <Fact>
    Public Sub ErroDoProvedorNaoApagaOsCadastros()
        ambiente.Consulta("INSERT INTO gw_perfil_novo(idloja,nome_perfil,descricao_perfil,registro_excluido) VALUES(@p0,'ANTIGO','X',0)", Loja)
        provedor.AgendaCadastros(Loja, "{""setores"":[{""cardapio"":""Operadores""}],""gw_perfil_novo"":[],""retorno"":{""status"":1,""msg"":""Loja bloqueada""}}")

        Dim erro = Assert.ThrowsAny(Of Exception)(Sub() NovoGerenciador().DownLoadCadastros(0))

        Assert.Equal("Loja bloqueada", erro.Message)
        Assert.Equal(1, ambiente.Consulta("SELECT id FROM gw_perfil_novo WHERE idloja=@p0", Loja).Rows.Count)
        Assert.Empty(provedor.Confirmados)
    End Sub

    <Fact>
    Public Sub BackupDoSistemaGravaOArquivoDoDia()
        ' A folder as the settings hold it (Windows style; the working folder is the tests' own).
        Dim destino = "Backup"
        Directory.CreateDirectory(destino)
        ambiente.Consulta("UPDATE mirevel SET backup=1,backup_diretorio_padrao=@p1,backup_ultimo='2011-01-01 08:00:00',backup_nao_realizar_content=1,backup_copia='',backup_ftp_ativa=0 WHERE idloja=@p0", Loja, destino)
        ' The database files that the job copies (Application.StartupPath & "\Bd\Data\evrafen", as the code names the folder).
        Dim dados = Application.StartupPath & "\Bd\Data\evrafen"
        Directory.CreateDirectory(dados)
        File.WriteAllText(Path.Combine(dados, "gw_teste.frm"), "tabela")
        Try
            ' What frm_gerenciador's BackupSistema thread does on each pass.
            Dim vendas = NovoGerenciador().vendas
            Dim configuracao = CType(GetType(TorvaBex.Vendas).GetField("configuracao", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(vendas), MireVel.Configuracao.Funcoes)
            configuracao.ObterConfiguracao(0)
            vendas.BackupSistema(False)

            Dim dia = New CytaRio.Funcoes().ObterDiaSemana(Now)
            Dim zip = destino & "\" & dia & "\" & dia & ".zip"
            Assert.True(File.Exists(zip), "sem " & zip & " " & vendas.Ocorrencia & " " & Erros())
            Using arquivo = Ionic.Zip.ZipFile.Read(zip)
                Assert.Contains(arquivo.Entries, Function(e) e.FileName.StartsWith("evrafen"))
            End Using
        Finally
            Directory.Delete(dados, True)
        End Try
    End Sub

    <Fact>
    Public Sub ComandoExternoDoProvedorAbreOProgramaQueNomeia()
        Dim programa = Path.Combine(Application.StartupPath, "GwGeradorBd.exe")
        Dim marca = Path.Combine(ambiente.Pasta, "geradorbd.txt")
        File.WriteAllText(programa, "#!/bin/sh" & vbLf & "echo aberto > '" & marca & "'" & vbLf)
        Try
            Process.Start("chmod", "+x """ & programa & """").WaitForExit()
            provedor.AgendaComando(Loja, "ABRIR_GERADORBD")

            ' What frm_gerenciador's MonitorThread does every 300 idle ticks.
            NovoGerenciador().VerificaComandoProvedor()

            Dim limite = Now.AddSeconds(10)
            While Not File.Exists(marca) AndAlso Now < limite
                Threading.Thread.Sleep(100)
            End While
            Assert.True(File.Exists(marca))
        Finally
            File.Delete(programa)
        End Try
    End Sub

    ''' <summary>
    ''' The manager's fiscal-files pass (OperacoesGerenciador's ArquivosFiscais): each pending record's file, copied from the
    ''' local server's content folder, goes zipped with the records to the provider and is marked exported; a record whose file
    ''' is missing is marked with the error (exportado=2) and sent no more.
    ''' </summary>
    <Fact>
    Public Sub ArquivoFiscalPendenteEEnviadoAoProvedorEMarcadoExportado()
        Dim conteudo = "<nfeProc>35 NFC-e 77</nfeProc>"
        File.WriteAllText("C:\EvraFen\GwServer\Publish\Content\Fiscal\" & Loja & "\nfce77.xml", conteudo)
        ambiente.Consulta("INSERT INTO gw_fiscal(idloja,numero_pedido,emissor,status,exportado,caminho_servidor) VALUES" &
                          "(@p0,77,'NFCE','EMITIDO',0,@p1),(@p0,78,'NFCE','EMITIDO',0,@p2)", Loja,
                          "/GwApiPdv/api/util/download/?arquivo=Fiscal/" & Loja & "/nfce77.xml", "/GwApiPdv/api/util/download/?arquivo=Fiscal/" & Loja & "/nfce78.xml")

        NovoGerenciador().OperacoesGerenciador()

        Dim envio = provedor.Recebidos.SingleOrDefault(Function(r) Uri.UnescapeDataString(r.Caminho).Contains("/funcoesgw/gw.php?idloja=" & Loja & "&acao=SALVA ARQUIVO FISCAL"))
        Assert.True(envio IsNot Nothing, Erros())
        Assert.Contains("numero_pedido", Uri.UnescapeDataString(envio.Corpo))
        Using zip = Ionic.Zip.ZipFile.Read(New MemoryStream(envio.Arquivo))
            Dim xml As New MemoryStream()
            zip("nfce77.xml").Extract(xml)
            Assert.Equal(conteudo, Text.Encoding.UTF8.GetString(xml.ToArray()))
            Assert.Equal(1, zip.Count)
        End Using
        Dim fiscal = ambiente.Consulta("SELECT exportado,arquivo_zipado,ocorrencia FROM gw_fiscal WHERE idloja=@p0 ORDER BY numero_pedido", Loja)
        Assert.Equal(1, CInt(fiscal.Rows(0)("exportado")))
        Assert.Equal(envio.NomeArquivo, CStr(fiscal.Rows(0)("arquivo_zipado")))
        Assert.Equal(2, CInt(fiscal.Rows(1)("exportado")))
        Assert.StartsWith("Arquivo nao encontrado", CStr(fiscal.Rows(1)("ocorrencia")))
    End Sub

    ''' <summary>
    ''' The monitor's tick (frm_gerenciador.MonitorThread, every second) while the manager's thread sleeps between its passes,
    ''' as it does all but the pass's few seconds: the command that GwGerenciadorWeb.ini's [OPERACOES] COMANDO names is run
    ''' and cleared. The form as the program holds it: its constructor stops at the licence read of its first field's
    ''' cls_gerenciador, so the fields the tick uses and InitializeComponent are done here as its source does.
    ''' </summary>
    <Fact>
    Public Sub ComandoDoIniRodaEnquantoOGerenciadorAguarda()
        Dim tipo = GetType(frm_gerenciador)
        Dim tela = CType(FormatterServices.GetUninitializedObject(tipo), frm_gerenciador)
        Dim recusa = Assert.Throws(Of TargetInvocationException)(Function() tipo.GetConstructor(Type.EmptyTypes).Invoke(tela, Nothing))
        Assert.StartsWith("Arquivo de licença não foi encontrado!", recusa.InnerException.Message)
        Const todos = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public
        tipo.GetField("gerenciador", todos).SetValue(tela, NovoGerenciador())
        tipo.GetField("utilitarios", todos).SetValue(tela, New CytaRio.Funcoes)
        tipo.GetMethod("InitializeComponent", todos).Invoke(tela, Nothing)
        Dim programa = Path.Combine(Application.StartupPath, "GwGeradorBd.exe")
        Dim marca = Path.Combine(ambiente.Pasta, "geradorbd_ini.txt")
        File.WriteAllText(programa, "#!/bin/sh" & vbLf & "echo aberto > '" & marca & "'" & vbLf)
        ' The manager's thread as NovoFormLoad starts it: a pass, then its 5-minute sleep.
        Dim thread As New Threading.Thread(AddressOf tela.OperacoesGerenciador)
        tipo.GetField("theadGerenciador", todos).SetValue(tela, thread)
        Dim utilitarios As New CytaRio.Funcoes
        Try
            Process.Start("chmod", "+x """ & programa & """").WaitForExit()
            thread.Start()
            Dim limite = Now.AddSeconds(60)
            While thread.ThreadState <> Threading.ThreadState.WaitSleepJoin AndAlso Now < limite
                Threading.Thread.Sleep(100)
            End While
            utilitarios.GravaArquivoINI("GwGerenciadorWeb.ini", "OPERACOES", "COMANDO", "ABRIR_GERADORBD")

            tela.MonitorThread()

            limite = Now.AddSeconds(10)
            While Not File.Exists(marca) AndAlso Now < limite
                Threading.Thread.Sleep(100)
            End While
            Assert.True(File.Exists(marca), Erros())
            Assert.Equal("", utilitarios.LeArquivoINI("GwGerenciadorWeb.ini", "OPERACOES", "COMANDO", ""))
        Finally
            thread.Interrupt()
            thread.Join()
            utilitarios.GravaArquivoINI("GwGerenciadorWeb.ini", "OPERACOES", "COMANDO", "")
            File.Delete(programa)
            tela.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ComandoDesconhecidoNaoAbreNada()
        provedor.AgendaComando(Loja, "FORMATAR_DISCO")
        Dim erro = Assert.ThrowsAny(Of Exception)(Sub() NovoGerenciador().VerificaComandoProvedor())
        Assert.Contains("FORMATAR_DISCO", erro.Message)
    End Sub

    <Fact>
    Public Sub ComandoSemOProgramaNoDiretorioFalha()
        provedor.AgendaComando(Loja, "ABRIR_UPDATE")
        Dim erro = Assert.ThrowsAny(Of Exception)(Sub() NovoGerenciador().VerificaComandoProvedor())
        Assert.Equal("Update não encontrado no diretório!", erro.Message)
    End Sub
    ''' <summary>
    ''' The closings' send (Vendas.GerenciadorWebEnviaFechamentoCaixaTodos, from OperacoesGerenciador) reads the licence file
    ''' itself and stops without it; so does each closed till's own send (GerenciadorWebEnvioFechamentoCaixaUnico): after the
    ''' closing's loaders, one re-reads the licence file (DescontoCarregaListagemDesconto calls licenca.ObterDadosLicenca) and refuses,
    ''' so nothing reaches the provider and the closing stays pending.
    ''' </summary>
    <Fact>
    Public Sub FechamentoDeCaixaNaoEEnviadoSemALicenca()
        ambiente.InsereOperador(Loja, 21, "JOAO", "LIMA")
        Dim numero = ambiente.InsereAbertura(Loja, Caixa, 21, "JOAO LIMA", 50D)
        ambiente.Consulta("UPDATE gw_abertura_caixa SET fechado=1,integracao=0,datahorafechamento=NOW() WHERE id=@p0", numero)
        Dim vendas = NovoGerenciador().vendas

        Dim recusa = Assert.ThrowsAny(Of Exception)(Sub() vendas.GerenciadorWebEnviaFechamentoCaixaTodos())
        Assert.StartsWith("Arquivo de licença não foi encontrado!", recusa.Message)

        recusa = Assert.ThrowsAny(Of Exception)(Function() vendas.GerenciadorWebEnvioFechamentoCaixaUnico(CInt(numero)))
        Assert.StartsWith("Arquivo de licença não foi encontrado!", recusa.Message)
        Assert.Empty(provedor.Recebidos)
        Assert.Equal(0, CInt(ambiente.Consulta("SELECT integracao FROM gw_abertura_caixa WHERE id=@p0", numero).Rows(0)(0)))
    End Sub
End Class
