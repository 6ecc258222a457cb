Imports GwEnum.Enuns
Imports GwFiscal
Imports Xunit

''' <summary>
''' 048's fiscal jobs against the MariaDB of .ci/run, the ACBrLib/SAT stand-ins and the schema of 043's code. Each test
''' works on stores 9481/9482 and clears their rows first and last.
''' </summary>
Public Class FiscalTests
    Implements IDisposable

    Private ReadOnly ambiente As New AmbienteFiscal()

    Public Sub Dispose() Implements IDisposable.Dispose
        ambiente.Dispose()
    End Sub

    Private Function Parametro(emissor As TipoEmissorSistema, numeroPedido As Long) As cls_fiscal_parametro
        Return New cls_fiscal_parametro With {.IdLoja = AmbienteFiscal.Loja, .NumeroPedido = numeroPedido, .Modulo = ModuloVenda.BALCAO,
                                              .ModuloFiscal = emissor, .CodigoOperador = 1, .NomeOperador = "CAIXA", .NumeroCaixa = AmbienteFiscal.NumeroCaixa}
    End Function

    Private Function TotalFiscal() As Integer
        Return CInt(ambiente.Consulta("SELECT COUNT(*) AS total FROM gw_fiscal WHERE idloja=@p0", AmbienteFiscal.Loja).Rows(0)("total"))
    End Function

    <Fact>
    Public Sub EmitirCupomSat_VendaFinalizada_ParaNaLicencaSemGravarCupom()
        ambiente.GravaVenda(501)
        Dim fiscal = ambiente.NovoEmissor()

        Dim erro = Assert.ThrowsAny(Of Exception)(Function() fiscal.EmitirCupom(Parametro(TipoEmissorSistema.SAT, 501)))

        Assert.Contains("licença", erro.Message)
        Assert.Equal(0, TotalFiscal())
    End Sub

    <Fact>
    Public Sub EmitirCupomNfce_VendaFinalizada_ParaNaLicencaSemGravarCupom()
        ambiente.GravaVenda(502)
        ' The products' catalogue that the NFC-e reads is built by the code, which reads the licence file itself.
        Dim fiscal = ambiente.NovoEmissor(cadastroConstruido:=False)

        Dim erro = Assert.ThrowsAny(Of Exception)(Function() fiscal.EmitirCupom(Parametro(TipoEmissorSistema.NFCE, 502)))

        Assert.Contains("licença", erro.Message)
        Assert.Equal(0, TotalFiscal())
    End Sub

    <Fact>
    Public Sub DocDestinatarioNfce_VendaBalcaoSemMesa_ClienteDoPedido()
        ambiente.GravaVenda(504, "12345678909", "MARIA DA SILVA")
        Dim fiscal = ambiente.NovoEmissor()
        fiscal.Inicializar()
        Dim nota As New ACBrLib.NFe.NotaFiscal
        Dim destinatario = GetType(GwFiscal.Emissor.Funcoes).GetMethod("DocDestinatario", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)

        destinatario.Invoke(fiscal, {nota, Parametro(TipoEmissorSistema.NFCE, 504)})

        Assert.Equal("12345678909", nota.Destinatario.CNPJCPF)
        Assert.Equal("MARIA DA SILVA", nota.Destinatario.xNome)
    End Sub

    ''' <summary>The NFC-e's issuer, a store in São Paulo, takes its municipality code from the table that 043's post-update loads.</summary>
    <Fact>
    Public Sub DocEmitenteNfce_LojaEmSaoPaulo_CodigoDoMunicipio()
        ambiente.Consulta("DELETE FROM mivilio_municipio WHERE codigo=@p0", "3550308")
        ' The row as cls_codigos_municipios.AtualizaTabelaCfopOnline writes it from the site's codigoMunicipio.csv.
        ambiente.Consulta("INSERT INTO mivilio_municipio (uf, codigo, municipio) VALUES ('SP', @p0, 'Sao Paulo')", "3550308")
        ambiente.GravaVenda(505)
        Dim fiscal = ambiente.NovoEmissor()
        fiscal.Inicializar()
        Dim nota As New ACBrLib.NFe.NotaFiscal
        Dim emitente = GetType(GwFiscal.Emissor.Funcoes).GetMethod("DocEmitente", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)

        emitente.Invoke(fiscal, {nota, Parametro(TipoEmissorSistema.NFCE, 505)})

        Assert.Equal(3550308L, nota.Emitente.cMun)
        Assert.Equal("SP", nota.Emitente.UF)
    End Sub

    <Fact>
    Public Sub EmitirCupomNfce_PedidoSemItens_RecusadoSemGravarCupom()
        Dim fiscal = ambiente.NovoEmissor()

        Dim erro = Assert.Throws(Of Exception)(Function() fiscal.EmitirCupom(Parametro(TipoEmissorSistema.NFCE, 505)))

        Assert.Equal("Nº de controle não foi encontrado!", erro.Message)
        Assert.Equal(0, TotalFiscal())
    End Sub

    <Fact>
    Public Sub EmitirCupom_VendaSemPedido_Recusada()
        Dim fiscal = ambiente.NovoEmissor()

        Dim erro = Assert.Throws(Of Exception)(Function() fiscal.EmitirCupom(Parametro(TipoEmissorSistema.SAT, 0)))

        Assert.Equal("Numero do pedido não foi informado!", erro.Message)
    End Sub

    <Fact>
    Public Sub CancelamentoCupomFiscal_NfceQueASefazNaoConhece_RecusadoSemCancelar()
        Const chave As String = "35261211222333000181650010000001231000001230"
        ambiente.Consulta("INSERT INTO gw_fiscal (idloja, numero_pedido, emissor, status, chave_nfe_nfce, excluido) VALUES (@p0, 506, 'NFCE', 'EMITIDO', @p1, 0)", AmbienteFiscal.Loja, chave)
        Dim fiscal = ambiente.NovoEmissor()
        fiscal.Inicializar()
        ambiente.InstalaDFe(fiscal)

        Dim erro = Assert.ThrowsAny(Of Exception)(Sub() fiscal.CancelamentoCupomFiscal(AmbienteFiscal.Loja, "506", "VENDA DIGITADA ERRADA", 1, "CAIXA"))

        Assert.Contains("não consta", erro.Message)
        Assert.Equal("EMITIDO", ambiente.Consulta("SELECT status FROM gw_fiscal WHERE idloja=@p0 AND numero_pedido=506", AmbienteFiscal.Loja).Rows(0)(0).ToString())
    End Sub

    <Fact>
    Public Sub CancelamentoCupomFiscal_EmissorDesconhecido_Recusado()
        ambiente.Consulta("INSERT INTO gw_fiscal (idloja, numero_pedido, emissor, status, excluido) VALUES (@p0, 503, 'ECF', 'EMITIDO', 0)", AmbienteFiscal.Loja)
        Dim fiscal = ambiente.NovoEmissor()

        Dim erro = Assert.Throws(Of Exception)(Sub() fiscal.CancelamentoCupomFiscal(AmbienteFiscal.Loja, "503", "VENDA DIGITADA ERRADA", 1, "CAIXA"))

        Assert.Equal("Emissor não homologado: ECF", erro.Message)
    End Sub

    <Fact>
    Public Sub SetInutilizacaoNumeracao_FaixaInvertidaOuMotivoCurto_Recusada()
        Dim fiscal = ambiente.NovoEmissor()

        Dim invertida = Assert.Throws(Of Exception)(Function() fiscal.SetInutilizacaoNumeracao("NUMERACAO PULADA NO CAIXA", 1, 20, 10, DFeModeloDocumento.NFCe, 1, "CAIXA"))
        Dim curto = Assert.Throws(Of Exception)(Function() fiscal.SetInutilizacaoNumeracao("PULADA", 1, 10, 20, DFeModeloDocumento.NFCe, 1, "CAIXA"))

        Assert.Equal("Numero inicial inválido!", invertida.Message)
        Assert.Equal("Tamanho do motivo inválido, minimo de 15 digitos!", curto.Message)
        Assert.Equal(0, ambiente.Consulta("SELECT id FROM gw_nota_inutilizacao WHERE idloja=@p0", AmbienteFiscal.Loja).Rows.Count)
    End Sub

    <Fact>
    Public Sub StatusServico_Nfce_ServicoEmOperacao()
        Dim fiscal = ambiente.NovoEmissor()
        fiscal.Inicializar()
        ambiente.InstalaDFe(fiscal)

        Assert.True(fiscal.StatusServico(AmbienteFiscal.Loja, DFeModeloDocumento.NFCe))
    End Sub

    <Fact>
    Public Sub SetInutilizacaoNumeracao_FaixaNfce_RegistradaEXmlGuardado()
        Dim fiscal = ambiente.NovoEmissor()
        fiscal.Inicializar()
        ambiente.InstalaDFe(fiscal)

        Dim resposta = fiscal.SetInutilizacaoNumeracao("NUMERACAO PULADA NO CAIXA", 1, 10, 20, DFeModeloDocumento.NFCe, 7, "CAIXA")
        Dim repetida = Assert.Throws(Of Exception)(Function() fiscal.SetInutilizacaoNumeracao("NUMERACAO PULADA NO CAIXA", 1, 15, 25, DFeModeloDocumento.NFCe, 7, "CAIXA"))

        Assert.Equal(102, resposta.CStat)
        Dim registro = ambiente.Consulta("SELECT numero_inicial, numero_final, numero_serie, numero_caixa, codigo_operador, cstat, numero_protocolo FROM gw_nota_inutilizacao WHERE idloja=@p0", AmbienteFiscal.Loja)
        Assert.Equal(1, registro.Rows.Count)
        Assert.Equal({"10", "20", "1", "4", "7", "102", resposta.NProt}, registro.Rows(0).ItemArray.Select(Function(v) v.ToString()).ToArray())
        Assert.Contains("já está inutilizada", repetida.Message)
        Assert.Single(IO.Directory.GetFiles(ambiente.Pasta, "*procInutNFe.xml"))
    End Sub

    <Fact>
    Public Sub SetEventoManifestacao_Confirmacao_EventoRegistradoENotaConfirmada()
        Const chave As String = "35261299888777000166550010000004561000004567"
        ambiente.Consulta("INSERT INTO gw_nfe_emitidas_contra (idloja, chave, status, valor, codigo_operador, ciencia, baixa_codigo_operador) VALUES (@p0, @p1, '', 0, 0, 0, 0)", AmbienteFiscal.Loja, chave)
        Dim fiscal = ambiente.NovoEmissor()
        fiscal.Inicializar()
        ambiente.InstalaDFe(fiscal)
        Dim dfe = ambiente.DFe(fiscal)

        dfe.SetEventoManifestacao(ACBrLib.NFe.TipoEventoNFe.teConfirmacaoOperacao, chave, 7, "CAIXA")
        Dim chaveErrada = Assert.ThrowsAny(Of Exception)(Sub() dfe.SetEventoManifestacao(ACBrLib.NFe.TipoEventoNFe.teConfirmacaoOperacao, chave.Substring(0, 43) & "0", 7, "CAIXA"))

        Dim evento = ambiente.Consulta("SELECT correcao_chnfe, correcao_cstat, codigo_operador, xml FROM gw_nfe_cce WHERE idloja=@p0", AmbienteFiscal.Loja)
        Assert.Equal(1, evento.Rows.Count)
        Assert.Equal(chave, evento.Rows(0)("correcao_chnfe").ToString())
        Assert.Equal("7", evento.Rows(0)("codigo_operador").ToString())
        Assert.Contains("procEventoNFe", evento.Rows(0)("xml").ToString())
        Assert.Equal("CONFIRMADO", ambiente.Consulta("SELECT status FROM gw_nfe_emitidas_contra WHERE idloja=@p0", AmbienteFiscal.Loja).Rows(0)(0).ToString())
        Assert.Contains("dígito verificador", chaveErrada.Message)
    End Sub

    <Fact>
    Public Sub SetEventoManifestacao_Facade_ParaNaLicenca()
        Dim fiscal = ambiente.NovoEmissor()

        Dim erro = Assert.ThrowsAny(Of Exception)(Sub() fiscal.SetEventoManifestacao(AmbienteFiscal.Loja, ACBrLib.NFe.TipoEventoNFe.teCienciaOperacao, "35261299888777000166550010000004561000004567", 7, "CAIXA"))

        Assert.Contains("licença", erro.Message)
    End Sub

    <Fact>
    Public Sub NFCeQtdCupomOffLine_ContaSoNfceOffLineDaLoja()
        ambiente.Consulta("INSERT INTO gw_fiscal (idloja, numero_pedido, emissor, status) VALUES " &
                          "(@p0, 1, 'NFCE', 'OFF_LINE'), (@p0, 2, 'NFCE', 'OFF_LINE'), (@p0, 3, 'NFCE', 'EMITIDO'), (@p0, 4, 'SAT', 'OFF_LINE'), (@p1, 5, 'NFCE', 'OFF_LINE')",
                          AmbienteFiscal.Loja, AmbienteFiscal.OutraLoja)
        Dim fiscal = ambiente.NovoEmissor()

        Assert.Equal(2, fiscal.NFCeQtdCupomOffLine())
    End Sub

    <Fact>
    Public Sub ReenvioArquivosFiscais_MarcaPendentesDaLojaParaReenvio()
        ambiente.Consulta("INSERT INTO gw_fiscal (idloja, numero_pedido, emissor, status, exportado) VALUES " &
                          "(@p0, 11, 'NFCE', 'OFF_LINE', 2), (@p0, 12, 'NFCE', 'EMITIDO', 1), (@p1, 13, 'NFCE', 'OFF_LINE', 2)",
                          AmbienteFiscal.Loja, AmbienteFiscal.OutraLoja)
        Dim fiscal = ambiente.NovoEmissor()

        Assert.True(fiscal.ReenvioArquivosFiscais())

        Dim exportado = ambiente.Consulta("SELECT numero_pedido, exportado FROM gw_fiscal WHERE idloja IN (@p0, @p1) ORDER BY numero_pedido", AmbienteFiscal.Loja, AmbienteFiscal.OutraLoja)
        Assert.Equal({0, 1, 2}, exportado.Rows.Cast(Of DataRow).Select(Function(l) CInt(l("exportado"))).ToArray())
    End Sub

    <Fact>
    Public Sub GetDFeListagemEventos_CartaCorrecao_SoEventosCceDaChave()
        Dim chave As String = "35261211222333000181550010000001231000001234"
        ambiente.Consulta("INSERT INTO gw_nota_evento (idloja, chave_nfe, tipo_evento, numero_evento, datahora_registro) VALUES " &
                          "(@p0, @p1, 'teCCe', 2, '2026-12-14 10:05:00'), (@p0, @p1, 'teCCe', 1, '2026-12-14 10:00:00'), " &
                          "(@p0, @p1, 'teCancelamento', 1, '2026-12-14 11:00:00'), (@p0, 'OUTRA', 'teCCe', 1, '2026-12-14 09:00:00')",
                          AmbienteFiscal.Loja, chave)
        Dim fiscal = ambiente.NovoEmissor()

        Dim cce = fiscal.GetDFeListagemEventos(chave, TipoEventoDFe.CartaCorrecao)
        Dim todos = fiscal.GetDFeListagemEventos(chave, TipoEventoDFe.Todos)

        Assert.Equal({1, 2}, cce.Rows.Cast(Of DataRow).Select(Function(l) CInt(l("numero_evento"))).ToArray())
        Assert.Equal(3, todos.Rows.Count)
    End Sub

    <Fact>
    Public Sub GetConsultarCnpj_ConsultaDaSefaz_ParaNaLicenca()
        Dim fiscal = ambiente.NovoEmissor()

        ' The look-up builds its own NF-e component, which reads the licence file itself.
        Dim erro = Assert.ThrowsAny(Of Exception)(Function() fiscal.GetConsultarCnpj("SP", "11444777000161", AmbienteFiscal.Loja))

        Assert.Contains("licença", erro.Message)
    End Sub

    <Fact>
    Public Sub GetNotasEmitidasContraCnpj_Distribuicao_ParaNaLicencaSemConsultar()
        Dim fiscal = ambiente.NovoEmissor()
        fiscal.Inicializar()
        ambiente.InstalaDFe(fiscal)

        ' The distribution reads the store's configuration through a configuration object of its own, which reads the licence file.
        Dim erro = Assert.ThrowsAny(Of Exception)(Sub() ambiente.DFe(fiscal).GetNotasEmitidasContraCnpj())

        Assert.Contains("licença", erro.Message)
        Assert.Equal(0, ambiente.Consulta("SELECT id FROM gw_nfe_nsu_horario WHERE idloja=@p0", AmbienteFiscal.Loja).Rows.Count)
    End Sub

    <Fact>
    Public Sub GetConsultarCnpj_SemCnpj_Recusado()
        Dim fiscal = ambiente.NovoEmissor()

        Dim erro = Assert.Throws(Of Exception)(Function() fiscal.GetConsultarCnpj("SP", "", AmbienteFiscal.Loja))

        Assert.Equal("Cnpj inválido!", erro.Message)
    End Sub

    <Fact>
    Public Sub StatusServico_Sat_NaoConsultaERetornaFalso()
        Dim fiscal = ambiente.NovoEmissor()

        Assert.False(fiscal.StatusServico(AmbienteFiscal.Loja, DFeModeloDocumento.SAT))
    End Sub

End Class
