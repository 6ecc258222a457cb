Imports System.IO
Imports System.Reflection
Imports Xunit

''' <summary>
''' GwConfiguracoes' jobs. The program's module (mdl_formulario) builds, when it starts, the settings screens that read no
''' licence; GwCadastro.Operacoes (whose cls_produtos reads the licence file), the settings objects (DadosBd) and the screens
''' whose construction reads the licence are made at their first use, after the first form's own licence check. Without
''' Gwlicenca.gws that check refuses, and so does each of those (tested below, one case a job). Behind that, the server
''' configuration's own INI code (cls_utilitarios, Kernel32 through the native stand-in) is run directly.
''' </summary>
Public Class ConfiguracoesTests
    Implements IClassFixture(Of AmbienteConfiguracoes)

    Private ReadOnly ambiente As AmbienteConfiguracoes
    Private Const SemLicenca As String = "Arquivo de licença não foi encontrado!"
    Private Shared ReadOnly Programa As Assembly = GetType(GwConfiguracoes.cls_utilitarios).Assembly

    Public Sub New(a As AmbienteConfiguracoes)
        ambiente = a
    End Sub

    Private Shared Function Modulo() As Type
        Return Programa.GetType("GwConfiguracoes.mdl_formulario", True)
    End Function

    ''' <summary>The start builds the module without the licence; the first form's check (ObterDadosEmpresa) then refuses.</summary>
    <Fact>
    Public Sub InicioSemLicenca_ParaNaRecusaDaLicenca()
        Runtime.CompilerServices.RuntimeHelpers.RunClassConstructor(Modulo().TypeHandle)
        Dim licenca = CType(Modulo().GetField("LicencaGw").GetValue(Nothing), GwLicenca.Gw.Licenca)
        Dim erro = Assert.ThrowsAny(Of Exception)(Function() licenca.ObterDadosLicenca())
        Assert.StartsWith(SemLicenca, AmbienteConfiguracoes.Causa(erro))
        Assert.Null(Modulo().GetField("Cadastro").GetValue(Nothing))
    End Sub

    ''' <summary>
    ''' Each job's screen, as the menu (frm_configuracoes) hands it to AbreFormularios: the module's form, made at the start
    ''' where its construction reads no licence; the others (and Cadastro) the menu makes at their first use, which refuses.
    ''' </summary>
    <Theory>
    <InlineData("form_configuracao")>
    <InlineData("Cadastro")>
    <InlineData("form_controle_vendas_geral")>
    <InlineData("form_controle_vendas_fechamento_caixa")>
    <InlineData("form_controle_vendas_visualizacao_modulos")>
    <InlineData("form_controle_vendas_mesa_cartao")>
    <InlineData("form_controle_vendas_balcao")>
    <InlineData("form_controle_vendas_financeiro")>
    <InlineData("form_delivery")>
    <InlineData("form_delivery_mapa")>
    <InlineData("form_delivery_mapa_infos_zoneamento")>
    <InlineData("form_delivery_bina")>
    <InlineData("form_delivery_km")>
    <InlineData("form_delivery_ecommerce")>
    <InlineData("form_fiscal_Nfce_Nfe")>
    <InlineData("form_fiscal_mensagens")>
    <InlineData("form_fiscal_ecf")>
    <InlineData("form_fiscal_listagem_sat")>
    <InlineData("form_impressoras_producao")>
    <InlineData("form_impressora_caixa_boqueta")>
    <InlineData("form_configuracao_boqueta")>
    <InlineData("form_microterminais_impressoras")>
    <InlineData("form_microterminais")>
    <InlineData("form_comanda_android_ios")>
    <InlineData("form_comanda_android_ios_setores")>
    <InlineData("form_balanca")>
    <InlineData("form_tef")>
    <InlineData("form_integracao")>
    <InlineData("form_codigo_ifood")>
    <InlineData("form_lista_merchants_ifood")>
    <InlineData("form_checkOut")>
    <InlineData("form_consulta_preco")>
    <InlineData("form_kds")>
    <InlineData("form_controle_interno")>
    Public Sub TelaDoMenuSemLicenca_NaoAbre(campoDoModulo As String)
        Dim campoModulo = Modulo().GetField(campoDoModulo, BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Static)
        Assert.NotNull(campoModulo)
        Dim tela = campoModulo.GetValue(Nothing)
        If tela IsNot Nothing Then Return
        Dim erro = Assert.ThrowsAny(Of Exception)(Function() Activator.CreateInstance(campoModulo.FieldType))
        Assert.StartsWith(SemLicenca, AmbienteConfiguracoes.Causa(erro))
    End Sub

    ''' <summary>The settings objects that every screen saves through are made at their first use, which refuses.</summary>
    <Fact>
    Public Sub ConfiguracoesSemLicenca_NaoCarregam()
        Dim erro = Assert.ThrowsAny(Of Exception)(Function() Modulo().GetProperty("DadosBd").GetValue(Nothing))
        Assert.StartsWith(SemLicenca, AmbienteConfiguracoes.Causa(erro))
    End Sub

    ''' <summary>
    ''' The server configuration's writes, as frm_config_servidor.GravaConfig makes them (section, key, value), through
    ''' cls_utilitarios and the Kernel32 stand-in: the file holds [SERVIDOR] and reads back through the same code.
    ''' </summary>
    <Fact>
    Public Sub ServidorConfigurado_GravaGwconfigIni()
        Dim ini = ambiente.NovoArquivo("GwConfig.ini")
        Dim utilitarios As New GwConfiguracoes.cls_utilitarios
        Assert.True(utilitarios.GravaArquivoINI(ini, "SERVIDOR", "SERVER", "127.0.0.1"))
        utilitarios.GravaArquivoINI(ini, "SERVIDOR", "PORTA", "3306")
        utilitarios.GravaArquivoINI(ini, "SERVIDOR", "BD", "WEB")
        utilitarios.GravaArquivoINI(ini, "SERVIDOR", "PORTAWAMP", "8080")

        Dim linhas = File.ReadAllLines(ini).Select(Function(l) l.Trim()).Where(Function(l) l <> "").ToArray()
        Assert.Equal({"[SERVIDOR]", "SERVER=127.0.0.1", "PORTA=3306", "BD=WEB", "PORTAWAMP=8080"}, linhas)
        Assert.Equal("127.0.0.1", utilitarios.LeArquivoINI(ini, "SERVIDOR", "SERVER", ""))
        Assert.Equal("8080", utilitarios.LeArquivoINI(ini, "SERVIDOR", "PORTAWAMP", ""))
    End Sub

    ''' <summary>
    ''' A second configuration replaces the server in place and keeps the other keys and sections (Windows' rules), in the
    ''' Gwconfig.ini already there although the code names it GwConfig.ini; a missing key gives the default.
    ''' </summary>
    <Fact>
    Public Sub ServidorReconfigurado_SubstituiSoOServidor()
        Dim existente = ambiente.NovoArquivo("Gwconfig.ini")
        File.WriteAllText(existente, "[SERVIDOR]" & vbCrLf & "SERVER=SERVIDOR-ANTIGO" & vbCrLf & "PORTA=3306" & vbCrLf & "[URLS]" & vbCrLf & "PROVEDOR=http://127.0.0.1:8090" & vbCrLf)
        Dim utilitarios As New GwConfiguracoes.cls_utilitarios
        utilitarios.GravaArquivoINI(Path.Combine(ambiente.Pasta, "GwConfig.ini"), "SERVIDOR", "SERVER", "127.0.0.1")

        Assert.Equal(1, Directory.GetFiles(ambiente.Pasta).Count(Function(f) String.Equals(Path.GetFileName(f), "Gwconfig.ini", StringComparison.OrdinalIgnoreCase)))
        Assert.Equal("127.0.0.1", utilitarios.LeArquivoINI(existente, "SERVIDOR", "SERVER", ""))
        Assert.Equal("3306", utilitarios.LeArquivoINI(existente, "SERVIDOR", "PORTA", ""))
        Assert.Equal("http://127.0.0.1:8090", utilitarios.LeArquivoINI(existente, "URLS", "PROVEDOR", ""))
        Assert.Equal("padrao", utilitarios.LeArquivoINI(existente, "SERVIDOR", "BD", "padrao"))
    End Sub
End Class
