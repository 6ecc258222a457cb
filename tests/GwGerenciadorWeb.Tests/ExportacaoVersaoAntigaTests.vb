Imports System.IO
Imports Ionic.Zip
Imports ProvedorServidor
Imports Xunit

''' <summary>
''' The export of a store's registrations to the old version (Vendas.GerenciadorWebEnviaCadastro, its last step
''' EnvioCadastroVersaoAntiga): the zipped XML goes to the provider's closings scripts at the root of the address that
''' [URLS] PROVEDOR names without "office" (the stand-in on 127.0.0.1).
''' </summary>
Public Class ExportacaoVersaoAntigaTests
    Implements IClassFixture(Of AmbienteVendas), IDisposable

    Private Const Loja As Integer = 9403
    Private Const Caixa As Integer = 1
    Private ReadOnly ambiente As AmbienteVendas
    Private ReadOnly provedor As New ServidorProvedor()

    Public Sub New(a As AmbienteVendas)
        ambiente = a
        Dim utilitarios As New CytaRio.Funcoes
        utilitarios.GravaArquivoINI("", "URLS", "PROVEDOR", provedor.Url & "/office")
        ambiente.LimpaLoja(Loja, "gw_formas_recebimento")
        ambiente.CadastraConfiguracao(Loja, Caixa)
        ambiente.Consulta("UPDATE mirevel SET exportar_cadastros_versao_antiga=1 WHERE idloja=@p0", Loja)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Call New CytaRio.Funcoes().GravaArquivoINI("", "URLS", "PROVEDOR", provedor.Url)
        provedor.Dispose()
    End Sub

    <Fact>
    Public Sub CadastrosVaoAoFechamentoDoProvedorERegistradosPeloNome()
        ambiente.Consulta("INSERT INTO gw_formas_recebimento(idloja,descricao,tipo,excluido) VALUES(@p0,'VALE REFEICAO','OUTROS',0)", Loja)
        Dim vendas = ambiente.NovaVendas(Loja, Caixa)
        Dim setores As New List(Of GwEnum.Requisicoes.SetoresExportacaoCardapio) From {New GwEnum.Requisicoes.SetoresExportacaoCardapio With {.cardapio = "Forma de Recebimento"}}
        ' The job reads the licence file again while it loads the registrations, and stops there on this PC.
        Dim recusa = Assert.ThrowsAny(Of Exception)(Function() vendas.GerenciadorWebEnviaCadastro(idlojaEnvio:=Loja, setoresExportacao:=setores))
        Assert.StartsWith("Arquivo de licença não foi encontrado!", recusa.Message)

        ' Its last step, on the same data.
        Assert.True(vendas.EnvioCadastroVersaoAntiga(Loja, setores))

        Dim envio = provedor.Recebidos.Single(Function(r) r.Caminho = "/fechamentos/fechamento.php?caminho=&slots=0")
        Assert.Equal("POST", envio.Metodo)
        Assert.EndsWith(".xml.zip", envio.NomeArquivo)
        Using zip = ZipFile.Read(New MemoryStream(envio.Arquivo))
            Using leitor As New StreamReader(zip.Entries.Single().OpenReader())
                Dim xml = leitor.ReadToEnd()
                Assert.Contains("<gw_formas_recebimento0>", xml)
                Assert.Contains("<descricao>VALE REFEICAO</descricao>", xml)
            End Using
        End Using
        Dim registro = provedor.Recebidos.Single(Function(r) r.Caminho.StartsWith("/fechamentos/gravanumerofechamento.php?"))
        Assert.Equal("/fechamentos/gravanumerofechamento.php?arquivo=" & envio.NomeArquivo & "&idloja=" & Loja & "&setor=CADASTRO&numero_caixa=1&numero_fechamento=1", registro.Caminho)
        ' Both sends answered: the files of the export are gone.
        Assert.False(File.Exists(Application.StartupPath & "\Temp\" & envio.NomeArquivo))
    End Sub
End Class
