Imports GwVendas
Imports Xunit

''' <summary>
''' Company data and logo (frm_dados_empresa). The logo is saved as the store's image on its web server (played by the
''' stand-in stubs/ServidorClubeSms, reached through Gwconfig.ini PORTAWAMP) and its download address in the store's
''' settings; the screen opened again fetches it from there. The company's data come from a new read of the licence file
''' (Licenca.FormataDadosEmpresa(True)): on this PC that part stops with the code's own message.
''' </summary>
Public Class EmpresaTests
    Inherits TestesMesas

    Private ReadOnly servidor As New ServidorClubeSms.Servidor()
    Private ReadOnly utilitarios As New CytaRio.Funcoes
    ' Where the program keeps the logo it fetched and the one it sends (its own Windows-style paths).
    Private ReadOnly logoLocal As String = Application.StartupPath & "\Temp\" & AmbienteMesas.Loja & ".jpg"
    Private ReadOnly logoEnviado As String = Application.StartupPath & "\Temp\Logo\" & AmbienteMesas.Loja & ".jpg"

    Public Sub New()
        utilitarios.GravaArquivoINI("", "SERVIDOR", "PORTAWAMP", CStr(servidor.Porta))
        ' Read as the program's start reads the server settings (frm_load_sistema, before the licence check).
        utilitarios.ObterConfigServidor()
        If IO.File.Exists(logoLocal) Then IO.File.Delete(logoLocal)
    End Sub

    Public Overrides Sub Dispose()
        utilitarios.GravaArquivoINI("", "SERVIDOR", "PORTAWAMP", "80")
        utilitarios.ObterConfigServidor()
        If IO.File.Exists(logoLocal) Then IO.File.Delete(logoLocal)
        If IO.File.Exists(logoEnviado) Then IO.File.Delete(logoEnviado)
        servidor.Dispose()
        MyBase.Dispose()
    End Sub

    <Fact>
    Public Sub Logo_VaiAoServidorEVoltaAoReabrir()
        Dim configuracao = CType(AmbienteMesas.Global_("configuracao"), MireVel.Configuracao.Funcoes)
        Dim logo As New Bitmap(64, 32)
        Using g = Graphics.FromImage(logo)
            g.Clear(Color.DarkRed)
        End Using
        Dim mensagens As New RespondeMensagens()
        Using mensagens
            Using tela As New frm_dados_empresa()
                tela.NovoFormLoad()
                ' The operator's chosen picture, as AbreCaminhoLogo puts it on the screen.
                tela.pcLogo.Image = logo
                tela.Gravar()
            End Using
        End Using
        Assert.True(mensagens.Disse(SemLicenca), mensagens.ToString())
        Assert.True(mensagens.Disse("Operação concluída com sucesso!"), mensagens.ToString() & ambiente.LogErros())
        Dim enviado = servidor.Arquivo("imagens/logo/" & AmbienteMesas.Loja & ".jpg")
        Assert.NotNull(enviado)
        Assert.Equal("/GwApiPdv/api/util/download/?arquivo=imagens/logo/" & AmbienteMesas.Loja & ".jpg",
                     CStr(ambiente.Consulta("SELECT logo FROM mirevel WHERE idloja=@p0", AmbienteMesas.Loja).Rows(0)(0)))

        ' Opened again with the settings reloaded: the logo comes back from the server.
        configuracao.ObterConfiguracao(0)
        Using New RespondeMensagens()
            Using tela As New frm_dados_empresa()
                tela.NovoFormLoad()
                Assert.NotNull(tela.pcLogo.Image)
                Assert.Equal(New Size(64, 32), tela.pcLogo.Image.Size)
            End Using
        End Using
        Assert.Equal(enviado, IO.File.ReadAllBytes(logoLocal))
    End Sub
End Class
