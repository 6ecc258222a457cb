Imports System.IO
Imports System.Reflection
Imports System.Runtime.Serialization
Imports GwGerenciadorWeb
Imports ProvedorServidor
Imports Xunit

''' <summary>
''' The manager's uploads of closings and of the live movement file to the provider, whose address is the code's provider
''' setting ([URLS] PROVEDOR of Gwconfig.ini), here the stand-in on 127.0.0.1.
''' </summary>
Public Class FechamentoProvedorTests
    Implements IClassFixture(Of AmbienteVendas), IDisposable

    Private Const Loja As Integer = 9402
    Private Const Caixa As Integer = 2
    Private ReadOnly ambiente As AmbienteVendas
    Private ReadOnly provedor As New ServidorProvedor()
    ''' <summary>
    ''' Kept as a field because Dispose and MovimentoLiveEEnviadoAoProvedor write the INI through it
    ''' too.
    ''' </summary>
    Private ReadOnly utilitarios As New CytaRio.Funcoes

    Public Sub New(a As AmbienteVendas)
        ambiente = a
        utilitarios.GravaArquivoINI("", "URLS", "PROVEDOR", provedor.Url)
        ambiente.LimpaLoja(Loja)
        ' The prefix matches every closing of this store, e.g. "FECHAMENTO9402_2_7.zlib".
        ambiente.Consulta("DELETE FROM gw_exportacao_fechamento WHERE nome_xml LIKE @p0", "FECHAMENTO" & Loja & "%")
        ambiente.CadastraConfiguracao(Loja, Caixa)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Sets back the switch that MovimentoLiveEEnviadoAoProvedor turns on, since xUnit disposes
        ' the class after each test.
        utilitarios.GravaArquivoINI("", "SERVIDOR", "ATUALIZAR_LIVE_APP", "0")
        provedor.Dispose()
    End Sub

    ''' <summary>cls_gerenciador as frm_gerenciador holds it after the licence check (see GerenciadorTests.NovoGerenciador).</summary>
    Private Function NovoGerenciador() As cls_gerenciador
        Dim g = CType(FormatterServices.GetUninitializedObject(GetType(cls_gerenciador)), cls_gerenciador)
        Try
            ' The constructor runs on the uninitialised instance until the licence read throws;
            ' the filter catches only that refusal, so any other failure still fails the test.
            GetType(cls_gerenciador).GetConstructor(Type.EmptyTypes).Invoke(g, Nothing)
        Catch ex As TargetInvocationException When ex.InnerException.Message.StartsWith("Arquivo de licença não foi encontrado!")
        End Try
        Dim campo = Function(nome As String) GetType(cls_gerenciador).GetField(nome, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public)
        ' A field is filled only when the interrupted constructor left it Nothing, so objects it
        ' did create are kept.
        If campo("licenca").GetValue(g) Is Nothing Then campo("licenca").SetValue(g, New GwLicenca.Gw.Licenca)
        If campo("configuracao").GetValue(g) Is Nothing Then campo("configuracao").SetValue(g, New MireVel.Configuracao.Funcoes)
        g.vendas = ambiente.NovaVendas(Loja, Caixa)
        For Each nome In {"licenca", "configuracao"}
            ' Both objects get this store and till's licence data before any job uses them.
            AmbienteVendas.PreencheLicencas(campo(nome).GetValue(g), Loja, Caixa)
        Next
        ' Reads the utilities object the partial construction created; its server settings are
        ' loaded before any send.
        CType(campo("utilitarios").GetValue(g), CytaRio.Funcoes).ObterConfigServidor()
        Return g
    End Function

    <Fact>
    Public Sub FechamentoPendenteEEnviadoAoProvedor()
        ' The name carries store, till and closing number, and the registration check below
        ' expects the same 7 as numero_fechamento.
        Dim nome = "FECHAMENTO" & Loja & "_" & Caixa & "_7.zlib"
        Dim arquivo = Application.StartupPath & "\Fechamento\Gerenciador\" & nome
        Directory.CreateDirectory(Path.GetDirectoryName(arquivo))
        Dim conteudo = New Byte() {120, 156, 0, 1, 2, 3, 13, 10, 45, 45, 255}
        File.WriteAllBytes(arquivo, conteudo)
        ' xml_pendente=1 with enviado_pendente=0 marks the closing as generated but not yet sent.
        ambiente.Consulta("INSERT INTO gw_exportacao_fechamento(nome_xml,numero_caixa,numero_fechamento,xml_pendente,enviado_pendente) VALUES(@p0,@p1,7,1,0)", nome, Caixa)

        ' What OperacoesGerenciador's "Fechamento Guardião" step does.
        NovoGerenciador().EnviaFechamentoGuardiao()

        ' Single fails if the closing went up twice or not at all.
        Dim envio = provedor.Recebidos.Single(Function(r) r.Caminho.EndsWith("/fechamentos/fechamento.php"))
        Assert.Equal(nome, envio.NomeArquivo)
        Assert.Equal(conteudo, envio.Arquivo)
        Dim registro = provedor.Recebidos.Single(Function(r) r.Caminho.Contains("/fechamentos/gravanumerofechamento.php"))
        Assert.Contains("arquivo=" & nome & "&idloja=" & Loja & "&setor=FECHAMENTO DE CAIXA&numero_caixa=" & Caixa & "&numero_fechamento=7", registro.Caminho)
        ' A successful send sets enviado_pendente to 1 and deletes the local file.
        Assert.Equal(1, CInt(ambiente.Consulta("SELECT enviado_pendente FROM gw_exportacao_fechamento WHERE nome_xml=@p0", nome).Rows(0)(0)))
        Assert.False(File.Exists(arquivo))
    End Sub

    <Fact>
    Public Sub ProvedorForaDoArDeixaOFechamentoPendente()
        Dim nome = "FECHAMENTO" & Loja & "_" & Caixa & "_8.zlib"
        Dim arquivo = Application.StartupPath & "\Fechamento\Gerenciador\" & nome
        Directory.CreateDirectory(Path.GetDirectoryName(arquivo))
        File.WriteAllBytes(arquivo, {1, 2, 3})
        ambiente.Consulta("INSERT INTO gw_exportacao_fechamento(nome_xml,numero_caixa,numero_fechamento,xml_pendente,enviado_pendente) VALUES(@p0,@p1,8,1,0)", nome, Caixa)
        Dim gerenciador = NovoGerenciador()
        provedor.Dispose()
        Try
            gerenciador.ProcessaEnvioFechamentoCaixa()

            ' The failure shows in Ocorrencia instead of an exception, and both the record and the
            ' file are left for a later pass.
            Assert.False(String.IsNullOrEmpty(gerenciador.Ocorrencia))
            Assert.Equal(0, CInt(ambiente.Consulta("SELECT enviado_pendente FROM gw_exportacao_fechamento WHERE nome_xml=@p0", nome).Rows(0)(0)))
            Assert.True(File.Exists(arquivo))
        Finally
            ' The failed send leaves the file behind, so it is removed here.
            File.Delete(arquivo)
        End Try
    End Sub

    <Fact>
    Public Sub MovimentoLiveEEnviadoAoProvedor()
        utilitarios.GravaArquivoINI("", "SERVIDOR", "ATUALIZAR_LIVE_APP", "1")
        ' "\Temp\x" only gives GetDirectoryName a file name to strip, so the Temp folder itself is
        ' created.
        Directory.CreateDirectory(Path.GetDirectoryName(Application.StartupPath & "\Temp\x"))
        ambiente.Consulta("INSERT INTO gw_vendas(idloja,numero_caixa,numero_pedido,mesa,modulo,codigo_produto,descricao_produto,quantidade,valor_unitario,total,excluido,baixa) " &
                          "VALUES(@p0,@p1,801,12,'MESA',1,'REFRIGERANTE',2,6.5,13,0,0)", Loja, Caixa)

        NovoGerenciador().AtualizacaoLive()

        Dim envio = provedor.Recebidos.Single(Function(r) r.Caminho.Contains("/fechamentos/salvararquivo.php"))
        ' Store and till are joined without a separator: 9402 and 2 give "MOVIMENTO94022.xml.zip".
        Assert.Equal("MOVIMENTO" & Loja & Caixa & ".xml.zip", envio.NomeArquivo)
        Using zip = Ionic.Zip.ZipFile.Read(New MemoryStream(envio.Arquivo))
            Dim xml As New MemoryStream()
            zip.Entries.Single().Extract(xml)
            ' The XML is decoded as ISO-8859-1 before searching it for the product's description.
            Assert.Contains("REFRIGERANTE", Text.Encoding.GetEncoding("ISO-8859-1").GetString(xml.ToArray()))
        End Using
        ' The registration call names the unzipped .xml, not the .zip that was uploaded.
        Assert.Contains(provedor.Recebidos, Function(r) r.Caminho.Contains("/fechamentos/gravacadastrospadrao.php?arquivo=MOVIMENTO" & Loja & Caixa & ".xml&idloja=" & Loja))
    End Sub

End Class
