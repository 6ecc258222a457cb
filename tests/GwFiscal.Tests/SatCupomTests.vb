Imports System.Reflection
Imports System.Runtime.InteropServices
Imports System.Runtime.Serialization
Imports GwFiscal
Imports Xunit

''' <summary>
''' A sale sent through 048's SAT code comes back as a numbered coupon: cls_fiscal_sat builds the sale's XML with its own
''' Xml* members, mdl_import_dll_sat's Declares send it to sat.dll (the stand-in libgwsat, mapped by GwFiscal.dll.config,
''' its state in sat_estado.ini of the test's folder) and TrataErroSat, DecodificarXmlSatBase64 and DeserializaXml read the
''' answer. EmissaoCupomFiscal, CancelamentoCupomFiscal and ConsultaStatusOperacional read the licence file again first, and
''' so do the session number (GeraNumeroSessaoSat) and the till's SAT settings (ObterConfiguracaoSistema): without the file
''' they refuse (FiscalTests). These tests begin behind those reads and run the steps that follow them, in the code's order.
''' </summary>
Public Class SatCupomTests
    Implements IDisposable

    Private Const CodigoAtivacao As String = "12345678"
    Private Const Produto As Integer = 101
    Private ReadOnly ambiente As New AmbienteFiscal()
    Private Shared ReadOnly Dll As Type = GetType(cls_fiscal_sat).Assembly.GetType("GwFiscal.mdl_import_dll_sat", True)
    Private _sessao As Integer = 1000

    Public Sub New()
        ' The store's fiscal group for NFC-e/SAT (document 1), saved by the registration's own code.
        Dim grupo As New GwCadastro.cls_grupo_fiscal With {.IdLoja = AmbienteFiscal.Loja, .Categoria = "BEBIDAS", .DocumentoFiscal = 1,
            .GrupoIcmsTexto = "00=Tributada integralmente", .Icms00PICMS = 18, .GrupoPisTexto = "01=Operação Tributável", .Pis_pPIS = 0.65,
            .GrupoCofinsTexto = "01=Operação Tributável", .Cofins_pCOFINS = 3}
        grupo.Gravar()
        ambiente.Consulta("INSERT INTO gw_produto (codigo, idloja, descricao, texto_fiscal, valor_venda, und_venda, und_compra, codigo_ncm, cfop_dentro, grupo_fiscal, origem_produto, " &
                          "excluido, desativado, tempo, datahora, ecf_iptt, pizza, montagem, loja_virtual, dias_vencimento) " &
                          "VALUES (@p0, @p1, 'REFRIGERANTE', 'REFRIGERANTE LATA 350ML', 6.5, 'UN', 'UN', '22021000', '5102', 'BEBIDAS', '0', 0, 0, '0', NOW(), 'T', '0', '0', '0', '0')",
                          Produto, AmbienteFiscal.Loja)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ambiente.Dispose()
    End Sub

    ''' <summary>A counter sale of order pedido: quantity x 6.50 of the product, paid in cash (ESPECIE) with pago.</summary>
    Private Sub GravaVendaPaga(pedido As Integer, quantidade As Integer, pago As Decimal)
        Dim total = quantidade * 6.5D
        ambiente.Consulta("INSERT INTO gw_vendas (idloja, numero_pedido, mesa, modulo, codigo_produto, descricao_produto, quantidade, valor_unitario, subtotal, total, total_com_servico, " &
                          "servico, sem_servico, desconto, acrescimo, principal_id, montagem_id, obrigatorio_id, adicionais_id, excluido, baixa, cpf_cnpj, nome_completo_cliente) " &
                          "VALUES (@p0, @p1, 0, 'BALCAO', @p2, 'REFRIGERANTE', @p3, 6.5, @p4, @p4, @p4, 0, 1, 0, 0, 0, 0, 0, 0, 0, 0, '', '')",
                          AmbienteFiscal.Loja, pedido, Produto, quantidade, total)
        ambiente.Consulta("INSERT INTO gw_caixa_detalha (idloja, numero_pedido, tipo, total_venda, servico_bruto, valor_bruto, excluido, baixa) VALUES (@p0, @p1, 'ESPECIE', @p2, 0, @p3, 0, 0)",
                          AmbienteFiscal.Loja, pedido, total, pago)
    End Sub

    ''' <summary>
    ''' cls_fiscal_sat as the till holds it after the licence check: its licence object filled as a valid file fills it, the
    ''' till's SAT settings as ObterConfiguracaoSistema reads them from gw_config_cx (a SAT in homologation: the software
    ''' house's CNPJ and signature, the store's CNPJ and IE), and the registrations (GwCadastro.Operacoes) built as the
    ''' program built them: its products' constructor stops on the missing licence file, the rest is done as its source does.
    ''' </summary>
    Private Function NovoSat(pedido As Integer) As cls_fiscal_sat
        Dim sat As New cls_fiscal_sat With {.IdLoja = AmbienteFiscal.Loja, .NumeroPedido = pedido, .Modulo = ModuloVenda.BALCAO}
        Campo("licenca").SetValue(sat, AmbienteFiscal.LicencaAposVerificacao())
        Campo("utilitarios").SetValue(sat, New CytaRio.Funcoes)
        Campo("configuracao").SetValue(sat, New cls_fiscal_configuracao With {.SatCodigoAtivacao = CodigoAtivacao, .SatHomologacao = True,
            .SatCnpjHomologacao = "16716114000172", .SatAssinaturaHomologacao = "SGR-SAT SISTEMA DE GESTAO E RETAGUARDA DO SAT",
            .SatCnpjClienteHomologacao = "11222333000181", .SatIeHomologacao = "111111111111", .CnpjSoftwareCliente = "0000000000000011222333000181"})
        Campo("cadastro").SetValue(sat, CadastroAposLicenca())
        sat.Inicializar()
        PreencheLicencas(sat, New HashSet(Of Object))
        Return sat
    End Function

    ''' <summary>Fills every empty licence object that obj reaches through the project's classes, as a valid file would.</summary>
    Private Shared Sub PreencheLicencas(obj As Object, vistos As HashSet(Of Object))
        If obj Is Nothing OrElse Not vistos.Add(obj) Then Return
        Dim licenca = TryCast(obj, GwLicenca.Gw.Licenca)
        If licenca IsNot Nothing Then
            If licenca.Cliente.Count = 0 Then licenca.Cliente.AddRange(AmbienteFiscal.LicencaAposVerificacao().Cliente)
            Return
        End If
        Dim tipo = obj.GetType()
        While tipo IsNot Nothing AndAlso {"GwFiscal", "GwCadastro", "MireVel", "CytaRio"}.Contains(tipo.Assembly.GetName().Name)
            For Each c In tipo.GetFields(BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.DeclaredOnly)
                If Not c.FieldType.IsValueType AndAlso c.FieldType IsNot GetType(String) Then PreencheLicencas(c.GetValue(obj), vistos)
            Next
            tipo = tipo.BaseType
        End While
    End Sub

    Private Shared Function CadastroAposLicenca() As GwCadastro.Operacoes
        Dim produtos = CType(FormatterServices.GetUninitializedObject(GetType(GwCadastro.cls_produtos)), GwCadastro.cls_produtos)
        ConstroiAteALicenca(produtos)
        produtos.HappyHour = New GwCadastro.cls_happy_hour(AmbienteFiscal.Loja)
        Dim cadastro = CType(FormatterServices.GetUninitializedObject(GetType(GwCadastro.Operacoes)), GwCadastro.Operacoes)
        cadastro.Operadores = New GwCadastro.cls_operadores
        cadastro.Produtos = produtos
        cadastro.FormasRecebimento = New GwCadastro.cls_formas_pagamento
        cadastro.Cliente = New GwCadastro.cls_clientes
        cadastro.Fornecedor = New GwCadastro.cls_fornecedores
        cadastro.Log = New GwCadastro.cls_gw_log
        cadastro.Financeiro = New GwCadastro.cls_financeiro_config_dre
        cadastro.TabelaHora = New GwCadastro.cls_cadastro_tabela_hora
        cadastro.Tabela = New GwCadastro.cls_tabela_preco_pdv_orcamento
        cadastro.SetorCardapio = New GwCadastro.cls_setor_cardapio
        cadastro.MotivoCancelamento = New GwCadastro.cls_motivo_cancelamento
        cadastro.TabletMesa = New GwCadastro.cls_cardapio_digital
        Return cadastro
    End Function

    ''' <summary>Runs obj's constructor (its field initialisers first) up to the licence file's refusal.</summary>
    Private Shared Sub ConstroiAteALicenca(obj As Object)
        Dim erro = Assert.Throws(Of TargetInvocationException)(Function() obj.GetType().GetConstructor(Type.EmptyTypes).Invoke(obj, Nothing))
        Assert.StartsWith("Arquivo de licença não foi encontrado!", erro.InnerException.Message)
    End Sub

    Private Shared Function Campo(nome As String) As FieldInfo
        Return GetType(cls_fiscal_sat).GetField(nome, BindingFlags.NonPublic Or BindingFlags.Instance)
    End Function

    ''' <summary>Calls one of sat.dll's functions through mdl_import_dll_sat and reads its answer as the code does.</summary>
    Private Shared Function ChamaSat(funcao As String, ParamArray argumentos As Object()) As String
        Return Marshal.PtrToStringAnsi(CType(Dll.GetMethod(funcao).Invoke(Nothing, argumentos), IntPtr))
    End Function

    ''' <summary>A new session number, as GeraNumeroSessaoSat gives one per call.</summary>
    Private Function Sessao() As Integer
        _sessao += 1
        Return _sessao
    End Function

    Private Shared Function Xml(sat As cls_fiscal_sat, parte As String) As String
        Try
            Return CStr(GetType(cls_fiscal_sat).GetMethod(parte, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(sat, Nothing))
        Catch ex As TargetInvocationException
            Throw ex.InnerException
        End Try
    End Function

    ''' <summary>
    ''' EmissaoCupomFiscal from where its licence and settings reads end: the store chosen in the licence, the order's rows,
    ''' the XML layout's version as ConsultaStatusOperacional reads it from the device's status (layout 00.07 gives "0.07"),
    ''' the sale's XML from the code's parts in its order, sent by EnviarDadosVenda, the answer handled by TrataErroSat.
    ''' </summary>
    Private Function EnviaVenda(sat As cls_fiscal_sat) As Boolean
        Dim licenca = CType(Campo("licenca").GetValue(sat), GwLicenca.Gw.Licenca)
        Assert.True(licenca.AlteraDadosEmpresa(sat.IdLoja))
        CType(Campo("utilitarios").GetValue(sat), CytaRio.Funcoes).ObterConfigServidor()
        sat.DtDadosVendas = ambiente.Consulta("select * from gw_vendas where excluido=0 and baixa=0 and idloja=@p0 and numero_pedido=@p1 order by id desc", sat.IdLoja, sat.NumeroPedido)
        sat.Modulo = sat.ObtemModuloVendaVariavel(sat.DtDadosVendas.Rows(0)("modulo"))
        sat.InformacoesSat.VersaoXml = "0.07"
        Dim venda = Xml(sat, "XmlCabecalho") & Xml(sat, "XmlIdentificacao") & Xml(sat, "XmlEmitente") & Xml(sat, "XmlDestinatario") &
                    Xml(sat, "XmlLocalEntrega") & Xml(sat, "XmlProdutos") & Xml(sat, "XmlTotalDescontoAcrescimo") & Xml(sat, "XmlFormaPagamento") &
                    Xml(sat, "XmlInformacoesRodape") & "</infCFe>" & vbCrLf & "</CFe>"
        sat.AcrescimoCupom = 0
        sat.DescontoCupom = 0
        sat.Resposta = ChamaSat("EnviarDadosVenda", Sessao(), CodigoAtivacao, venda)
        Return sat.TrataErroSat()
    End Function

    ''' <summary>The answer's coupon, as SalvaArquivoServidorLocal reads it before it files it (field 6, base64).</summary>
    Private Shared Sub LeCupom(sat As cls_fiscal_sat, operacao As StatusOperacao)
        Assert.True(sat.DecodificarXmlSatBase64(Split(sat.Resposta, "|")(6)))
        Assert.True(sat.DeserializaXml(sat.ConteudoXmlCupomFiscal, TipoEmissorSistema.SAT, operacao))
    End Sub

    ''' <summary>
    ''' The cancellation of the coupon with key chave, as CancelamentoCupomFiscal writes it (inline, behind its licence read)
    ''' for a SAT in homologation, from the till that issued it; sent by CancelarUltimaVenda, handled by TrataErroSat.
    ''' </summary>
    Private Function CancelaVenda(sat As cls_fiscal_sat, chave As String, numeroCaixaGerador As Integer) As Boolean
        Dim configuracao = CType(Campo("configuracao").GetValue(sat), cls_fiscal_configuracao)
        Dim utilitarios = CType(Campo("utilitarios").GetValue(sat), CytaRio.Funcoes)
        Dim xmlSolicita = "<?xml version=""1.0"" encoding=""UTF-8""?>" & vbCrLf
        xmlSolicita &= "<CFeCanc>" & vbCrLf
        xmlSolicita &= "<infCFe chCanc=""" & chave & """>" & vbCrLf
        xmlSolicita &= "<ide>" & vbCrLf
        xmlSolicita &= "<CNPJ>" & Mid(configuracao.SatCnpjHomologacao, 1, 14) & "</CNPJ>" & vbCrLf
        xmlSolicita &= "<signAC>" & configuracao.SatAssinaturaHomologacao & "</signAC>" & vbCrLf
        xmlSolicita &= "<numeroCaixa>" & utilitarios.PreencheValorComCaracter(numeroCaixaGerador, "0", 3) & "</numeroCaixa>" & vbCrLf
        xmlSolicita &= "</ide>" & vbCrLf
        xmlSolicita &= "<emit></emit>" & vbCrLf
        xmlSolicita &= "<dest></dest>" & vbCrLf
        xmlSolicita &= "<total></total>" & vbCrLf
        xmlSolicita &= "</infCFe>" & vbCrLf
        xmlSolicita &= "</CFeCanc>"
        sat.Resposta = ChamaSat("CancelarUltimaVenda", Sessao(), configuracao.SatCodigoAtivacao, chave, xmlSolicita)
        Return sat.TrataErroSat()
    End Function

    ''' <summary>
    ''' SalvaArquivoServidorLocal, the step after an accepted sale or cancellation: the coupon's XML in the three local folders
    ''' (Sat\Emissao or Sat\Cancelamento) and, after the folder asked of the store's web server (the stand-in, at PORTAWAMP), on it.
    ''' </summary>
    Private Sub GuardaEConfere(sat As cls_fiscal_sat, operacao As StatusOperacao, id As String, data As Date)
        Using servidor As New ServidorClubeSms.Servidor()
            Dim utilitarios = CType(Campo("utilitarios").GetValue(sat), CytaRio.Funcoes)
            utilitarios.GravaArquivoINI("", "SERVIDOR", "PORTAWAMP", CStr(servidor.Porta))
            utilitarios.ObterConfigServidor()
            Assert.True(sat.SalvaArquivoServidorLocal(operacao))
            Dim pasta = "GwFiscal/" & If(operacao = StatusOperacao.EMITIDO, "Emissao", "Cancelamento") & "/" & AmbienteFiscal.Loja & "/" & data.Year & "/" & data.Month
            Assert.Equal({pasta}, servidor.Pastas)
            Dim xml = Text.Encoding.UTF8.GetString(servidor.Arquivo(pasta & "/" & id & ".xml"))
            Assert.Contains(id, xml)
            For Each local In {sat.DiretorioLocalBase, sat.DiretorioLocalAcumulado, sat.DiretorioLocalAnoMesAcumulado}
                Assert.Contains(id, IO.File.ReadAllText(local & "\" & id & ".xml"))
            Next
            Assert.Equal("", sat.Ocorrencia)
        End Using
    End Sub

    <Fact>
    Public Sub VendaBalcao_VoltaDoSatComoCupomNumerado()
        GravaVendaPaga(601, 2, 20)
        Dim sat = NovoSat(601)

        Assert.True(EnviaVenda(sat), sat.Resposta)
        LeCupom(sat, StatusOperacao.EMITIDO)

        Dim cupom = sat.XmlSat.informacao
        Assert.Equal("06000", Split(sat.Resposta, "|")(1))
        Assert.Equal("000001", cupom.identificacao.nCFe)
        Assert.Equal("11222333000181", cupom.emitente.CNPJ)
        Assert.Matches("^CFe35\d{4}1122233300018159000000001000001\d{7}$", cupom.Id)
        Assert.Single(cupom.detalhes)
        Assert.Equal("REFRIGERANTE LATA 350ML", cupom.detalhes(0).produtos.xProd)
        Assert.Equal("13.00", cupom.total.vCFe)
        Assert.Equal(13.0, sat.XmlSat.informacao.total.valorCupom)
        Assert.Equal("PEDIDO: 601", cupom.infAdic.infCpl)
        GuardaEConfere(sat, StatusOperacao.EMITIDO, cupom.Id, cupom.identificacao.dataEmissao)

        ' The next sale takes the next number.
        GravaVendaPaga(602, 1, 6.5D)
        Dim outra = NovoSat(602)
        Assert.True(EnviaVenda(outra), outra.Resposta)
        LeCupom(outra, StatusOperacao.EMITIDO)
        Assert.Equal("000002", outra.XmlSat.informacao.identificacao.nCFe)
        Assert.Equal("6.50", outra.XmlSat.informacao.total.vCFe)
    End Sub

    ''' <summary>
    ''' A footer message with a bare "<" (the code writes the store's messages into the XML as they are) makes a malformed
    ''' sale: the SAT rejects it (06010), TrataErroSat says no and keeps the rejection for the operator, and no number is
    ''' spent: the next sale is coupon 1.
    ''' </summary>
    <Fact>
    Public Sub VendaMalFormada_RejeitadaPeloSatSemGastarNumero()
        ambiente.Consulta("INSERT INTO mirevel (idloja, mensagem1, mensagem2, mensagem3) VALUES (@p0, 'LEVE 2 <PAGUE 1', '', '')", AmbienteFiscal.Loja)
        GravaVendaPaga(611, 1, 10)
        Dim sat = NovoSat(611)

        Assert.False(EnviaVenda(sat))

        Assert.Equal("06010", Split(sat.Resposta, "|")(1))
        Assert.StartsWith("Rejeição: XML mal formado", sat.Ocorrencia)
        ambiente.Consulta("DELETE FROM mirevel WHERE idloja=@p0", AmbienteFiscal.Loja)
        GravaVendaPaga(612, 1, 10)
        Dim seguinte = NovoSat(612)
        Assert.True(EnviaVenda(seguinte), seguinte.Resposta)
        LeCupom(seguinte, StatusOperacao.EMITIDO)
        Assert.Equal("000001", seguinte.XmlSat.informacao.identificacao.nCFe)
    End Sub

    ''' <summary>
    ''' The last sale cancelled: the SAT answers 07000 with the cancellation's CF-e (the next number, naming the sale's key in
    ''' chCanc, its total); a second cancellation of it is refused (07002).
    ''' </summary>
    <Fact>
    Public Sub CancelamentoDaUltimaVenda_VoltaComoCupomDeCancelamento()
        GravaVendaPaga(621, 3, 20)
        Dim sat = NovoSat(621)
        Assert.True(EnviaVenda(sat), sat.Resposta)
        LeCupom(sat, StatusOperacao.EMITIDO)
        Dim chave = sat.XmlSat.informacao.Id

        Assert.True(CancelaVenda(sat, chave, AmbienteFiscal.NumeroCaixa), sat.Resposta)
        LeCupom(sat, StatusOperacao.CANCELADO)

        Dim cancelamento = sat.XmlSatCancelamento.informacao
        Assert.Equal("07000", Split(sat.Resposta, "|")(1))
        Assert.Equal(chave, cancelamento.chCanc)
        Assert.Equal("000002", cancelamento.identificacao.nCFe)
        Assert.Equal("19.50", cancelamento.total.vCFe)
        Assert.Equal(19.5, cancelamento.total.valorCupom)
        GuardaEConfere(sat, StatusOperacao.CANCELADO, cancelamento.Id, cancelamento.identificacao.dataEmissao)

        Assert.False(CancelaVenda(sat, chave, AmbienteFiscal.NumeroCaixa))
        Assert.Equal("07002", Split(sat.Resposta, "|")(1))
    End Sub

    ''' <summary>
    ''' A product whose NCM is kept without its leading zero (seven digits, as the IBPT table import keeps the codes of
    ''' chapters 01 to 09) goes into the CF-e with the eight digits of the layout.
    ''' </summary>
    <Fact>
    Public Sub VendaComNcmDeSeteDigitos_LevaONcmComOitoDigitos()
        ambiente.Consulta("UPDATE gw_produto SET codigo_ncm='9012100' WHERE codigo=@p0 AND idloja=@p1", Produto, AmbienteFiscal.Loja)
        GravaVendaPaga(641, 1, 10)
        Dim sat = NovoSat(641)

        Assert.True(EnviaVenda(sat), sat.Resposta)
        LeCupom(sat, StatusOperacao.EMITIDO)

        Assert.Equal("09012100", sat.XmlSat.informacao.detalhes(0).produtos.NCM)
    End Sub
End Class
