Imports System.Drawing
Imports System.IO
Imports ProvedorServidor
Imports Xunit

''' <summary>
''' The images that follow the registrations (Vendas.EnviaImagemProvedor, called by GerenciadorWebEnviaCadastro once they are
''' sent): each product's photo is taken from the store's web server (stubs/ServidorClubeSms, [SERVIDOR] PORTAWAMP) and sent to
''' the portal, whose address is the code's own unless [URLS] PORTAL of Gwconfig.ini names one (here the provider's stand-in).
''' </summary>
Public Class ImagemProvedorTests
    Implements IClassFixture(Of AmbienteVendas), IDisposable

    Private Const Loja As Integer = 9404
    Private Const Caixa As Integer = 1
    Private Const Codigo As Integer = 37
    Private ReadOnly ambiente As AmbienteVendas
    Private ReadOnly pastaPortal As String = Path.Combine(Path.GetTempPath(), "portal" & Guid.NewGuid().ToString("N"))
    Private ReadOnly provedor As New ServidorProvedor(0, pastaPortal)
    Private ReadOnly servidorLoja As New ServidorClubeSms.Servidor()
    Private ReadOnly utilitarios As New CytaRio.Funcoes

    Public Sub New(a As AmbienteVendas)
        ambiente = a
        utilitarios.GravaArquivoINI("", "URLS", "PROVEDOR", provedor.Url)
        utilitarios.GravaArquivoINI("", "URLS", "PORTAL", provedor.Url & "/office")
        utilitarios.GravaArquivoINI("", "SERVIDOR", "PORTAWAMP", CStr(servidorLoja.Porta))
        ambiente.LimpaLoja(Loja)
        ambiente.CadastraConfiguracao(Loja, Caixa)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        utilitarios.GravaArquivoINI("", "URLS", "PORTAL", "http://127.0.0.1:5000/office")
        utilitarios.GravaArquivoINI("", "SERVIDOR", "PORTAWAMP", "80")
        utilitarios.ObterConfigServidor()
        ambiente.LimpaLoja(Loja)
        provedor.Dispose()
        servidorLoja.Dispose()
        Directory.Delete(pastaPortal, True)
    End Sub

    <Fact>
    Public Sub FotoDoProdutoChegaAoPortalComOsCadastros()
        ' A product saved with a photo: frm_cadastro_produto.SalvarFoto writes it to TempImg and the row's caminho_img, and
        ' GravarProduto (which reads the licence file first on this PC) sends it to the store's web server by GravaFotoProduto.
        Dim nome = Codigo & CStr(Loja) & ".jpg"
        Dim foto = Application.StartupPath & "\TempImg\" & nome
        Directory.CreateDirectory(Path.GetDirectoryName(foto))
        Using imagem As New Bitmap(4, 4)
            imagem.Save(foto, Imaging.ImageFormat.Jpeg)
        End Using
        Dim bytes = File.ReadAllBytes(foto)
        ambiente.InsereProduto(Loja, Codigo, "PIZZA GRANDE", 40D)
        ambiente.Consulta("UPDATE gw_produto SET caminho_img=@p0, pendente_exportacao=1 WHERE idloja=@p1 AND codigo=@p2", "imagens/produtos/" & nome, Loja, Codigo)
        utilitarios.ObterConfigServidor()
        Dim produtos = CType(AmbienteVendas.AposLicenca(GetType(GwCadastro.cls_produtos), Loja), GwCadastro.cls_produtos)
        AmbienteVendas.PreencheLicencas(produtos, Loja, Caixa)
        produtos.IdLoja = Loja
        produtos.DadosGerais.CodigoProduto = Codigo
        produtos.GravaFotoProduto()
        File.Delete(foto)

        ' 014's upload of the registrations (cls_gerenciador, versaoSistema left at its default) reads the licence file again
        ' while it loads them, and stops there on this PC; its last step runs on the products as it loads them.
        Dim vendas = ambiente.NovaVendas(Loja, Caixa)
        Dim recusa = Assert.ThrowsAny(Of Exception)(Function() vendas.GerenciadorWebEnviaCadastro(, True, True, Loja))
        Assert.StartsWith("Arquivo de licença não foi encontrado!", recusa.Message)
        produtos.CarregaCadastroProdutosVendas(GwCadastro.OpcaoPesquisaProduto.GERENCIADOR_PENDENTE, "", False, False, False, True,
                                               GwEnum.Enuns.OrdenacaoCadastrosGerais.Descricao, False, False)
        produtos.DtProdutos.TableName = "gw_produto"
        Dim dados As New DataSet
        dados.Tables.Add(produtos.DtProdutos)
        Assert.True(vendas.EnviaImagemProvedor(dados, 0))

        Dim envio = provedor.Recebidos.Single(Function(r) r.Caminho.StartsWith("/office/api/util/UploadFile/"))
        Assert.Equal("/office/api/util/UploadFile/diretorio=imagens|produtos|" & nome, envio.Caminho)
        Assert.Equal(bytes, File.ReadAllBytes(Path.Combine(pastaPortal, "imagens", "produtos", nome)))
    End Sub

End Class
