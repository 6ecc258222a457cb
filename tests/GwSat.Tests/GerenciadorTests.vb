Imports System.IO
Imports Xunit

''' <summary>
''' GwSat serves the tills' fiscal requests (Sat\GwSatReq&lt;n&gt;.ini in, Sat\GwSatResp&lt;n&gt;.ini out). The objects that its
''' module mdl_forms shares are made on first use, and GwCadastro.Operacoes among them reads the licence file
''' (Gwlicenca.gws, never written by a test) while it is made: without it the program stops before serving anything.
''' </summary>
Public Class GerenciadorTests

    <Fact>
    Public Sub Inicio_SemArquivoDeLicenca_ParaSemServirRequisicao()
        Dim pasta As String = Path.Combine(Path.GetTempPath(), "GwSat.Tests." & Guid.NewGuid().ToString("N"))
        Dim anterior As String = Environment.CurrentDirectory
        Directory.CreateDirectory(pasta)
        Environment.CurrentDirectory = pasta
        Try
            File.WriteAllText(Path.Combine(pasta, "C:\EvraFen\Gwconfig.ini"), "[SERVIDOR]" & vbCrLf & "SERVER=127.0.0.1" & vbCrLf & "PORTA=3306" & vbCrLf)
            ' The "ATIVO" ping of till 1, as the fiscal facade asks it (GERENCIADOR_ATIVO).
            Dim requisicao As String = Path.Combine(pasta, "Sat\GwSatReq1.ini")
            File.WriteAllText(requisicao, "[Operacao]" & vbCrLf & "solicitacao=" & CInt(GwFiscal.OpcaoSolicitacaoGerenciadorFiscalEnum.GERENCIADOR_ATIVO) & vbCrLf & "numeroCaixa=1" & vbCrLf)

            Dim erro = Assert.Throws(Of TypeInitializationException)(Function() New GwSat.frm_gerenciador())

            Assert.StartsWith("Arquivo de licença não foi encontrado!", erro.InnerException.Message)
            Assert.False(File.Exists(Path.Combine(pasta, "Sat\GwSatResp1.ini")))
            Assert.Contains("solicitacao=6", File.ReadAllText(requisicao))
        Finally
            Environment.CurrentDirectory = anterior
            Directory.Delete(pasta, True)
        End Try
    End Sub

End Class
