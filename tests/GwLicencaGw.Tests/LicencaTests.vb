' Runs GwLicenca.Gw.Licenca's licence check with a temp working folder, a database table for the
' PCs in use, and a licence server that refuses every call. Each test writes an encrypted licence
' file or control rows through AmbienteLicenca, then calls one Licenca method. It checks the
' refusal message and the requests recorded by the server, which are none when the check stops
' before reaching it. Dispose removes this store's control rows before the environment restores
' the folder.
Imports System.IO
Imports GwLicenca.Gw
Imports MySql.Data.MySqlClient
Imports Xunit

' The licence check of GwLicenca.Gw.Licenca, in force: every case ends in the code's own refusal. Licence files
' are written only in the test's temp folder, each one a refused case (another machine's MAC, or expired).
Public Class LicencaTests
    Implements IDisposable

    Private Const MacDeOutraMaquina As String = "0A1B2C3D4E5F"
    Private Const LojaDeTeste As Long = 880007
    Private ReadOnly _ambiente As New AmbienteLicenca()
    ''' <summary>
    ''' A due date 30 days ago, in the yyyy-MM-dd form the licence file stores.
    ''' </summary>
    Private ReadOnly _vencida As String = Date.Today.AddDays(-30).ToString("yyyy-MM-dd")

    Public Sub Dispose() Implements IDisposable.Dispose
        Try
            ' A database error is swallowed so that Dispose still reaches _ambiente.Dispose, which
            ' restores the working folder.
            _ambiente.Consulta("DELETE FROM gw_licenca_controle WHERE idloja=@idloja", New MySqlParameter("@idloja", LojaDeTeste))
        Catch ex As MySqlException
        End Try
        _ambiente.Dispose()
    End Sub

    <Fact>
    Public Sub SemArquivoDeLicencaOSistemaRecusa()
        Dim ex = Assert.ThrowsAny(Of Exception)(Sub() Call New Licenca().ValidacaoLicenca(False))

        Assert.StartsWith("Arquivo de licença não foi encontrado!", ex.Message)
        ' The check stops at the missing file before any request to the server.
        Assert.Empty(_ambiente.Servidor.Pedidos)
    End Sub

    <Fact>
    Public Sub LicencaDeOutraMaquinaRecusaORegistro()
        ' The file is expired and has another machine's MAC, so the check refuses at the MAC
        ' comparison, before any date check or server call.
        _ambiente.GravaLicenca("codigo", LojaDeTeste.ToString(), "pc", "3", "cod_user", "TESTE-MAC",
                               "vencimento", _vencida, "identificacao1", MacDeOutraMaquina)

        Dim ex = Assert.ThrowsAny(Of Exception)(Sub() Call New Licenca().ValidacaoLicenca(False))

        Assert.Equal("Registro diferente do autenticado o sistema será fechado!", ex.Message)
        Assert.Empty(_ambiente.Servidor.Pedidos)
    End Sub

    <Fact>
    Public Sub LicencaVencidaTentaAutenticarEDaSistemaExpirado()
        Dim vencimento As Date = Date.Today.AddDays(-10)
        ' With this machine's MAC and an expired date, the check gets past the MAC and tries to
        ' authenticate exactly once.
        _ambiente.GravaLicenca("codigo", LojaDeTeste.ToString(), "pc", "3", "cod_user", "TESTE-VENCIDA",
                               "vencimento", vencimento.ToString("yyyy-MM-dd"), "identificacao1", New cls_utilitarios().getMacAddress())

        Dim ex = Assert.ThrowsAny(Of Exception)(Sub() Call New Licenca().ValidacaoLicenca(False))

        ' The date in the message comes from CStr, so it follows the current culture's short date
        ' format.
        Assert.Equal("Sistema expirado" & vbNewLine & "Data do vencimento: " & CStr(vencimento), ex.Message)
        Dim pedido As String = Assert.Single(_ambiente.Servidor.Pedidos)
        Assert.StartsWith("POST /api/sistema/SetAutenticar ", pedido)
        Assert.Contains("TESTE-VENCIDA", pedido)
    End Sub

    <Fact>
    Public Sub PcGravadoParaOutraMaquinaEstaEmUso()
        _ambiente.GravaLicenca("codigo", LojaDeTeste.ToString(), "pc", "7", "vencimento", _vencida, "identificacao1", MacDeOutraMaquina)
        ' Clears the store's rows first, so the only row for PC 7 is the one inserted next, with
        ' another MAC.
        _ambiente.Consulta("DELETE FROM gw_licenca_controle WHERE idloja=@idloja", New MySqlParameter("@idloja", LojaDeTeste))
        _ambiente.Consulta("INSERT INTO gw_licenca_controle (idloja,pc,mac,maquina,datahora) VALUES (@idloja,7,@mac,'CAIXA-OUTRA',NOW())",
                           New MySqlParameter("@idloja", LojaDeTeste), New MySqlParameter("@mac", "AABBCCDDEEF0"))
        Dim licenca As New Licenca

        Assert.True(licenca.ControleValidaPcNaRedeEstaEmUsoPorOutro())
        Assert.StartsWith("Pc: 7 em uso na Maquina: CAIXA-OUTRA Data: ", licenca.Ocorrencia)
    End Sub

    <Fact>
    Public Sub PcLivreFicaGravadoComEstaMaquina()
        ' The trade name with an apostrophe checks that the name reaches the control row
        ' unchanged.
        _ambiente.GravaLicenca("codigo", LojaDeTeste.ToString(), "pc", "8", "fantasia", "Loja D'Teste", "vencimento", _vencida,
                               "identificacao1", MacDeOutraMaquina)
        _ambiente.Consulta("DELETE FROM gw_licenca_controle WHERE idloja=@idloja", New MySqlParameter("@idloja", LojaDeTeste))
        Dim licenca As New Licenca
        Dim utilitarios As New cls_utilitarios

        Assert.False(licenca.ControleValidaPcNaRedeEstaEmUsoPorOutro())
        Dim linha As DataRow = Assert.Single(_ambiente.Consulta("SELECT * FROM gw_licenca_controle WHERE idloja=@idloja AND pc=8",
                                                                New MySqlParameter("@idloja", LojaDeTeste)).Rows.Cast(Of DataRow)())
        Assert.Equal(utilitarios.getMacAddress(), linha("mac").ToString())
        Assert.Equal(utilitarios.GetComputerName(), linha("maquina").ToString())
        Assert.Equal("Loja D'Teste", linha("fantasia").ToString())
        ' A second Licenca finds the row now holding this machine's MAC, so the PC is not in use
        ' by another.
        Assert.False(New Licenca().ControleValidaPcNaRedeEstaEmUsoPorOutro())
    End Sub

    <Fact>
    Public Sub SenhaMasterDoDiaEDataVezesTres()
        Dim licenca As New Licenca
        ' The password is ddMMyy read as a number, times 3, keeping the first four digits; for
        ' example, 150324 × 3 = 450972 gives "4509". Even 010100 × 3 = 30300 has five digits.
        Dim esperada As String = (CLng(Date.Now.ToString("ddMMyy")) * 3).ToString().Substring(0, 4)

        Assert.True(licenca.GerarSenhaMaster())

        Assert.Equal(esperada, licenca.SenhaMaster)
    End Sub

    <Fact>
    Public Sub ConsultaDaChaveNoServidorDeLicencasERecusada()
        Dim licenca As New Licenca

        ' The server's refusal message becomes the exception, and DtDadosLicenca stays Nothing.
        Dim ex = Assert.ThrowsAny(Of Exception)(Sub() licenca.GetLicenca("CHAVE-TESTE"))

        Assert.Equal(LicencaServidor.ServidorLicenca.MensagemRecusa, ex.Message)
        Dim pedido As String = Assert.Single(_ambiente.Servidor.Pedidos)
        Assert.StartsWith("POST /api/sistema/GetLicenca ", pedido)
        Assert.Contains("CHAVE-TESTE", pedido)
        Assert.Null(licenca.DtDadosLicenca)
    End Sub

    <Fact>
    Public Sub ConsultaDeChavePelaRotinaAntigaNaoEncontraALicenca()
        Dim licenca As New Licenca With {.ChaveLicenca = "CHAVE-TESTE"}

        ' This older lookup sends the key as a query string, not a POST, and reports the licence
        ' as not found.
        Dim ex = Assert.ThrowsAny(Of Exception)(Function() licenca.ConsultaChaveSistema())

        Assert.Equal("Licença não encontrada!", ex.Message)
        Dim pedido As String = Assert.Single(_ambiente.Servidor.Pedidos)
        Assert.Contains("/funcoes/classe/operacoes.php?chave=CHAVE-TESTE&acao=CONSULTA CLIENTE POR CHAVE", pedido)
    End Sub

    <Fact>
    Public Sub AtivacaoNoServidorDeLicencasERecusadaENadaEGravado()
        Dim licenca As New Licenca

        Dim ex = Assert.ThrowsAny(Of Exception)(Sub() licenca.SetAutenticacao("CHAVE-TESTE", "1"))

        Assert.Equal(LicencaServidor.ServidorLicenca.MensagemRecusa, ex.Message)
        ' The refused activation writes no licence file.
        Assert.False(File.Exists(AmbienteLicenca.ArquivoLicenca))
        Assert.StartsWith("POST /api/sistema/SetAutenticar ", Assert.Single(_ambiente.Servidor.Pedidos))
    End Sub

    <Fact>
    Public Sub ChaveSemTextoNaoConsultaOServidor()
        ' With ChaveLicenca unset, the lookup refuses before making any request.
        Dim ex = Assert.ThrowsAny(Of Exception)(Function() New Licenca().ConsultaChaveSistema())

        Assert.Equal("Chave da licença não foi informada!", ex.Message)
        Assert.Empty(_ambiente.Servidor.Pedidos)
    End Sub

End Class
