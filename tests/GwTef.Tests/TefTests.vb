Imports System.IO
Imports Xunit

' The TEF jobs of GwTef.Gw.TefOperacoes, with the terminal's client stand-in (stubs/TefCliente) watching the request
' folder of the settings. Every job reads the customer's data from the licence (Gwlicenca.gws, never written by a
' test) before it writes a request: without it each job stops with the code's own message, and the terminal is
' never asked.
Public Class TefTests
    Implements IDisposable

    Private ReadOnly _pasta As String = Path.Combine(Path.GetTempPath(), "gwtef-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly _cliente As TefCliente.Cliente
    Private ReadOnly _tef As New GwTef.Gw.TefOperacoes

    Public Sub New()
        Directory.CreateDirectory(Path.Combine(_pasta, "req"))
        Directory.CreateDirectory(Path.Combine(_pasta, "resp"))
        _tef.Configuracao.DiretorioReq = Path.Combine(_pasta, "req")
        _tef.Configuracao.DiretorioResp = Path.Combine(_pasta, "resp")
        _tef.Configuracao.Modelo = GwTef.ModeloTef.PAYGO
        _tef.Configuracao.TimeOut = 3000
        _cliente = New TefCliente.Cliente(_tef.Configuracao.DiretorioReq, _tef.Configuracao.DiretorioResp)
        _cliente.Inicia()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _cliente.Dispose()
        Directory.Delete(_pasta, True)
    End Sub

    Private Sub TerminalNaoFoiChamado()
        Threading.Thread.Sleep(300)
        Assert.Empty(_cliente.Pedidos)
        Assert.Empty(Directory.GetFiles(_tef.Configuracao.DiretorioReq))
        Assert.Empty(Directory.GetFiles(_tef.Configuracao.DiretorioResp))
    End Sub

    <Fact>
    Public Sub PagamentoComCartaoParaNaLicenca()
        Dim ex = Assert.ThrowsAny(Of Exception)(Function() _tef.StartPayment(10.5D, 123, "", "CREDITO"))
        Assert.StartsWith("Arquivo de licença não foi encontrado!", ex.Message)
        TerminalNaoFoiChamado()
    End Sub

    <Fact>
    Public Sub PagamentoDeValorZeroParaNaLicenca()
        Dim ex = Assert.ThrowsAny(Of Exception)(Function() _tef.StartPayment(0D, 124))
        Assert.StartsWith("Arquivo de licença não foi encontrado!", ex.Message)
        TerminalNaoFoiChamado()
    End Sub

    <Fact>
    Public Sub ConfirmacaoParaNaLicenca()
        Dim ex = Assert.ThrowsAny(Of Exception)(Function() _tef.ConfirmOperation())
        Assert.StartsWith("Arquivo de licença não foi encontrado!", ex.Message)
        TerminalNaoFoiChamado()
    End Sub

    <Fact>
    Public Sub OperacaoAdministrativaParaNaLicenca()
        Dim ex = Assert.ThrowsAny(Of Exception)(Function() _tef.AdministrativeOperation())
        Assert.StartsWith("Arquivo de licença não foi encontrado!", ex.Message)
        TerminalNaoFoiChamado()
    End Sub

    <Fact>
    Public Sub AtivacaoParaNaLicenca()
        Dim ex = Assert.ThrowsAny(Of Exception)(Function() _tef.Activate())
        Assert.StartsWith("Arquivo de licença não foi encontrado!", ex.Message)
        TerminalNaoFoiChamado()
    End Sub
End Class

''' <summary>
''' The TEF dialog (frm_gerenciador, shown by Vendas.TefCRT/TefADM and kept in mdl_forms for reuse): its steps end on the
''' missing licence and hide it; shown again (Shown comes once), its close button, enabled as Contagem enables it after 15 s,
''' hides it so that its ShowDialog returns.
''' </summary>
Public Class GerenciadorTests
    <Fact>
    Public Sub DialogoFechaNoBotao()
        Using dialogo As New GwTef.frm_gerenciador
            dialogo.Show()
            Assert.False(dialogo.Visible)
            dialogo.Show()
            Assert.True(dialogo.Visible)
            Dim fechar = CType(GetType(GwTef.frm_gerenciador).GetProperty("btnFechar", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(dialogo), Button)
            fechar.Enabled = True
            fechar.PerformClick()
            Assert.False(dialogo.Visible)
        End Using
    End Sub
End Class
