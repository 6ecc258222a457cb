Imports CytaRio
Imports TorvaBex
Imports Xunit

''' <summary>
''' Issuing the fiscal coupon from the receipt (frm_recebimento_venda.EmissaoCupomFiscal -> GwFiscal.Emissor.Funcoes.EmitirCupom,
''' 048) with the SAT or the NFC-e as the till's emitter. Store 9509, till 12; sales of 20,00 (counter, table 15, delivery).
''' </summary>
Public Class CupomFiscalTests
    Implements IDisposable

    Private ReadOnly caixa As New AmbienteCaixa(9509, 12, 29, "KARINA", "ROCHA")
    Private _sessao As Integer = 1000

    Public Sub New()
        caixa.Ambiente.InsereProduto(caixa.Loja, 709, "ESFIHA", 4D)
        ' The product's fiscal data and its group for NFC-e/SAT (document 1), as the registration saves them.
        caixa.Ambiente.Consulta("UPDATE gw_produto SET texto_fiscal='ESFIHA DE CARNE', und_venda='UN', und_compra='UN', codigo_ncm='19059090', cfop_dentro='5102', grupo_fiscal='SALGADOS', origem_produto='0' WHERE idloja=@p0", caixa.Loja)
        Dim grupo As New GwCadastro.cls_grupo_fiscal With {.IdLoja = caixa.Loja, .Categoria = "SALGADOS", .DocumentoFiscal = 1, .GrupoIcmsTexto = "00=Tributada integralmente",
            .Icms00PICMS = 18, .GrupoPisTexto = "01=Operação Tributável", .Pis_pPIS = 0.65, .GrupoCofinsTexto = "01=Operação Tributável", .Cofins_pCOFINS = 3}
        grupo.Gravar()
        caixa.AbreCaixa(50D)
        caixa.VendaNoBalcao(709, 5)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        caixa.Ambiente.Consulta("DELETE FROM gw_produto_imposto WHERE idloja=@p0", caixa.Loja)
        caixa.Ambiente.Consulta("DELETE FROM mivilio_municipio WHERE codigo='3304557'")
        caixa.Ambiente.LimpaLoja(caixa.Loja, "gw_fiscal", "gw_nfce_numero", "gw_nfce_serie")
        caixa.Dispose()
    End Sub

    ''' <summary>
    ''' The coupon goes into 048's issue as the sale's own module (the counter's, the table's or the delivery's: 048 loads the
    ''' sale's rows by it), where the issue re-reads the licence file: no coupon, the screen says why. With the SAT, one running
    ''' till with one store web server (the stand-in at one address) issues a counter sale's coupon, cancels it, then issues a
    ''' table's (twice on its order: the first cancelled before the second) and a delivery's, each behind the reads that stop it.
    ''' </summary>
    <Theory>
    <InlineData(True)>
    <InlineData(False)>
    Public Sub EmissaoDoCupom_ParaNaLicencaDentroDoEmissor(sat As Boolean)
        caixa.DefineEmissor(sat:=sat, nfce:=Not sat)
        ' The till issues locally (not through the SAT manager), and 048's facade holds what the program built after the
        ' licence check: the registrations (their products' constructor reads the licence file) and the NFS-e object (likewise).
        caixa.Ambiente.Consulta("UPDATE gw_config_cx SET nao_trabalhar_gerenciador=1 WHERE idloja=@p0", caixa.Loja)
        Dim fiscal = caixa.Vendas.fiscal
        Dim campos = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public
        fiscal.GetType().GetField("cadastro", campos).SetValue(fiscal, AmbienteVendas.AposLicenca(GetType(GwCadastro.Operacoes), caixa.Loja))
        fiscal.NFSe = CType(Runtime.Serialization.FormatterServices.GetUninitializedObject(GetType(GwFiscal.cls_nfse)), GwFiscal.cls_nfse)
        AmbienteVendas.PreencheLicencas(fiscal, caixa.Loja, caixa.NumeroCaixa)
        ' The store's town and CNPJ as a valid licence file carries them, and its IBGE code as 043's post-update loads it (the NFC-e's issuer).
        With CType(fiscal.GetType().GetField("licenca", campos).GetValue(fiscal), GwLicenca.Gw.Licenca).Cliente(0)
            .Endereco.Cidade = "RIO DE JANEIRO"
            .Endereco.Estado = "RJ"
            .DadosFiscais.Cnpj = "11222333000181"
            .DadosFiscais.InscricaoEstadual = "111111111111"
        End With
        caixa.Ambiente.Consulta("DELETE FROM mivilio_municipio WHERE codigo='3304557'")
        caixa.Ambiente.Consulta("INSERT INTO mivilio_municipio (uf, codigo, municipio) VALUES ('RJ', '3304557', 'Rio de Janeiro')")
        If Not sat Then
            Recebe(fiscal, "BALCAO")
            EmiteNfce(fiscal)
            Return
        End If
        IO.File.WriteAllText("sat_estado.ini", "[SAT]" & vbCrLf & "ATIVADO=1" & vbCrLf & "CODIGO_ATIVACAO=12345678" & vbCrLf & "UF=33" & vbCrLf)
        Using servidor As New ServidorClubeSms.Servidor()
            CType(AmbienteCaixa.Obtem("utilitarios"), CytaRio.Funcoes).GravaArquivoINI("", "SERVIDOR", "PORTAWAMP", CStr(servidor.Porta))
            Dim balcao = Recebe(fiscal, "BALCAO")
            EmiteSat(fiscal, servidor)
            CancelaSat(fiscal, servidor, balcao)
            For Each modulo In {"MESA", "DELIVERY"}
                ' The next sale, posted as a new one after the receipt.
                caixa.Vendas.LancamentoDados.NumeroPedido = 0
                caixa.VendaNoBalcao(709, 5)
                Dim pedido = Recebe(fiscal, modulo)
                EmiteSat(fiscal, servidor)
                If modulo <> "MESA" Then Continue For
                ' The same table's order issued again from its receipt, stopping at the same read; behind it 048 finds the
                ' coupon just issued through the table's open order, cancels it and issues the new one.
                Using mensagens As New RespondeMensagens()
                    Dim form As New GwVendas.frm_recebimento_venda
                    form.NovoFormLoad()
                    caixa.Vendas.LancamentoDados.MesaCartao = 15
                    caixa.Vendas.LancamentoDados.NumeroPedido = pedido
                    Assert.False(form.EmissaoCupomFiscal())
                    Assert.True(mensagens.Disse("Arquivo de licença não foi encontrado!"), mensagens.ToString())
                End Using
                EmiteSat(fiscal, servidor)
                ' The close that BaixaRecebimento goes on to after the coupon (its ConcluiBaixa): the order's first till row takes the
                ' emitter and the SAT coupon that the table's open order has in gw_fiscal, then the close looks for the table's
                ' customer, which re-reads the licence file. Behind it, its next steps: the table's till rows and items settled, the table free.
                Using mensagens As New RespondeMensagens()
                    Dim form As New GwVendas.frm_recebimento_venda
                    form.NovoFormLoad()
                    caixa.Vendas.LancamentoDados.MesaCartao = 15
                    caixa.Vendas.LancamentoDados.NumeroPedido = pedido
                    Assert.False(form.ConcluiBaixa())
                    Assert.True(mensagens.Disse("Arquivo de licença não foi encontrado!"), mensagens.ToString())
                End Using
                Dim emitido = caixa.Ambiente.Consulta("SELECT numero_cupom, numero_equipamento, chave_nfe_nfce FROM gw_fiscal WHERE idloja=@p0 AND status='EMITIDO'", caixa.Loja).Rows(0)
                Dim primeira = caixa.Ambiente.Consulta("SELECT emissor, emissor_cupom, emissor_serie_equipamento, emissor_chave FROM gw_caixa_detalha WHERE idloja=@p0 AND numero_pedido=@p1 AND excluido=0 ORDER BY id LIMIT 1", caixa.Loja, pedido).Rows(0)
                Assert.Equal({"SAT", CStr(emitido("numero_cupom")), CStr(emitido("numero_equipamento")), Replace(CStr(emitido("chave_nfe_nfce")), "CFe", "")}, primeira.ItemArray.Select(Function(v) CStr(v)).ToArray())
                caixa.Ambiente.Consulta("update gw_caixa_detalha set baixa=1 where " & caixa.Vendas.MesaMontaSqlMesaCartao(opcaoMontagemSqlEnum.CAIXA_DETALHA_BAIXA_NUMERO_PEDIDO_LISTAGEM))
                caixa.Ambiente.Consulta("update gw_vendas set baixa=1,pedido_finalizado=1 where " & caixa.Vendas.MesaMontaSqlMesaCartao(opcaoMontagemSqlEnum.VENDAS_BAIXA))
                Assert.Equal(0, caixa.Vendas.MesaObterNumeroPedidoPelaMesa(15))
                Assert.Equal(0, CInt(caixa.Ambiente.Consulta("SELECT COUNT(*) FROM gw_caixa_detalha WHERE idloja=@p0 AND numero_pedido=@p1 AND baixa=0 AND excluido=0", caixa.Loja, pedido).Rows(0)(0)))
            Next
            Dim registros = caixa.Ambiente.Consulta("SELECT modulo, status FROM gw_fiscal WHERE idloja=@p0 ORDER BY id", caixa.Loja).Rows.Cast(Of DataRow)()
            Assert.Equal({"BALCAO CANCELADO", "MESA CANCELADO", "MESA EMITIDO", "DELIVERY EMITIDO"}, registros.Select(Function(r) r("modulo") & " " & r("status")).ToArray())
        End Using
    End Sub

    ''' <summary>
    ''' The receipt of the till's current sale in module modulo (a table's is table 15), paid in cash (25,00 for 20,00) as the
    ''' receipt records its payment before it issues the coupon; its issue stops at 048's licence read. Gives the order number.
    ''' </summary>
    Private Function Recebe(fiscal As GwFiscal.Emissor.Funcoes, modulo As String) As Long
        Dim pedido = caixa.Vendas.LancamentoDados.NumeroPedido
        caixa.Ambiente.Consulta("UPDATE gw_vendas SET modulo=@p1, mesa=@p2, numero_mesa=@p2 WHERE idloja=@p0 AND numero_pedido=@p3", caixa.Loja, modulo, If(modulo = "MESA", 15, 0), pedido)
        caixa.Ambiente.Consulta("INSERT INTO gw_caixa_detalha (idloja, numero_pedido, mesa, tipo, total_venda, servico_bruto, valor_bruto, excluido, baixa) " &
                                "SELECT idloja, numero_pedido, mesa, 'ESPECIE', 20, 0, 25, 0, 0 FROM gw_vendas WHERE idloja=@p0 AND numero_pedido=@p1 LIMIT 1", caixa.Loja, pedido)
        caixa.Vendas.LancamentoDados.Modulo = CType([Enum].Parse(GetType(ModuloSistema), modulo), ModuloSistema)
        Using mensagens As New RespondeMensagens()
            Dim form As New GwVendas.frm_recebimento_venda
            form.NovoFormLoad()
            ' The counter's screen shows its order; a table's and a delivery's are chosen on the screen (not here).
            If modulo = "BALCAO" Then Assert.Equal("20,00", form.lblTotal.Text)
            caixa.Vendas.LancamentoDados.MesaCartao = If(modulo = "MESA", 15, 0)
            caixa.Vendas.LancamentoDados.NumeroPedido = pedido
            Assert.False(form.EmissaoCupomFiscal())
            Assert.True(mensagens.Disse("Arquivo de licença não foi encontrado!"), mensagens.ToString())
        End Using
        Assert.Equal(modulo, fiscal.Sat.Modulo.ToString())
        Assert.Equal(0, CInt(caixa.Ambiente.Consulta("SELECT COUNT(*) FROM gw_fiscal WHERE idloja=@p0 AND numero_pedido=@p1", caixa.Loja, pedido).Rows(0)(0)))
        Return pedido
    End Function

    Private Shared Function Campo(obj As Object, nome As String) As Reflection.FieldInfo
        Return obj.GetType().GetField(nome, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public)
    End Function

    Private Shared Function Chama(obj As Object, nome As String, ParamArray argumentos As Object()) As Object
        Try
            Return obj.GetType().GetMethod(nome, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).Invoke(obj, argumentos)
        Catch ex As Reflection.TargetInvocationException
            Throw ex.InnerException
        End Try
    End Function

    ''' <summary>
    ''' cls_fiscal_sat.EmissaoCupomFiscal from where its licence read ends, on the Sat that EmitirCupom filled: the registrations
    ''' and the till's SAT settings as the program holds them (both read the licence file), the sale's rows loaded by its module
    ''' as the code does, the sale's earlier coupon found and cancelled, the layout's version as the device's status gives it,
    ''' the sale's XML sent to the SAT stand-in (libgwsat), the answer handled and the coupon's XML kept locally and on the
    ''' store's web server (the stand-in). EmitirCupom then records the coupon (GravaDadosFiscal), which reads the licence file
    ''' first: behind it, its gw_fiscal row.
    ''' </summary>
    Private Sub EmiteSat(fiscal As GwFiscal.Emissor.Funcoes, servidor As ServidorClubeSms.Servidor)
        Dim sat = fiscal.Sat
        Campo(sat, "cadastro").SetValue(sat, Campo(fiscal, "cadastro").GetValue(fiscal))
        Campo(sat, "configuracao").SetValue(sat, New GwFiscal.cls_fiscal_configuracao With {.SatCodigoAtivacao = "12345678", .SatHomologacao = True,
            .SatCnpjHomologacao = "16716114000172", .SatAssinaturaHomologacao = "SGR-SAT SISTEMA DE GESTAO E RETAGUARDA DO SAT",
            .SatCnpjClienteHomologacao = "11222333000181", .SatIeHomologacao = "111111111111", .CnpjSoftwareCliente = "0000000000000011222333000181"})
        Dim licenca = CType(Campo(sat, "licenca").GetValue(sat), GwLicenca.Gw.Licenca)
        Dim utilitarios = CType(Campo(sat, "utilitarios").GetValue(sat), CytaRio.Funcoes)
        Assert.True(licenca.AlteraDadosEmpresa(CInt(sat.IdLoja)))
        utilitarios.ObterConfigServidor()
        Select Case sat.Modulo
            Case GwFiscal.ModuloVenda.CARTAO, GwFiscal.ModuloVenda.MESA
                sat.DtDadosVendas = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_vendas where " & utilitarios.MesaMontaSqlMesaCartao(CytaRio.OpcaoConsultaVendasEnum.TODAS, licenca.Cliente(0).DadosFiscais.IdLoja, sat.MesaCartao, False, True) & " order by id desc", 0, "", "evrafen")
            Case GwFiscal.ModuloVenda.BALCAO, GwFiscal.ModuloVenda.DELIVERY
                sat.DtDadosVendas = caixa.Ambiente.Consulta("select * from gw_vendas where excluido=0 and baixa=0 and idloja=@p0 and numero_pedido=@p1 order by id desc", licenca.Cliente(0).DadosFiscais.IdLoja, sat.NumeroPedido)
        End Select
        sat.Modulo = sat.ObtemModuloVendaVariavel(sat.DtDadosVendas.Rows(0)("modulo"))
        ' The sale's earlier coupon as the code looks for it (a table's or card's by its open order): cancelled first.
        Dim anteriores = If(sat.Modulo = GwFiscal.ModuloVenda.MESA OrElse sat.Modulo = GwFiscal.ModuloVenda.CARTAO,
            utilitarios.RealizaConecaoMysqlDataTable("select id,chave_nfe_nfce,numero_caixa_gerador,codigo_operador,nome_operador from gw_fiscal where " & utilitarios.MesaMontaSqlMesaCartao(CytaRio.OpcaoConsultaVendasEnum.CODIGO_CLIENTE_ATRIBUIDO, licenca.Cliente(0).DadosFiscais.IdLoja, sat.MesaCartao, False, True) & " order by id desc", 0, "", "evrafen"),
            caixa.Ambiente.Consulta("select id from gw_fiscal where excluido=0 and idloja=@p0 and numero_pedido=@p1", licenca.Cliente(0).DadosFiscais.IdLoja, sat.NumeroPedido))
        If anteriores.Rows.Count > 0 Then CancelaSat(fiscal, servidor, sat.NumeroPedido)
        sat.InformacoesSat.VersaoXml = "0.07"
        Dim venda = ""
        For Each parte In {"XmlCabecalho", "XmlIdentificacao", "XmlEmitente", "XmlDestinatario", "XmlLocalEntrega", "XmlProdutos", "XmlTotalDescontoAcrescimo", "XmlFormaPagamento", "XmlInformacoesRodape"}
            venda &= CStr(Chama(sat, parte))
        Next
        venda &= "</infCFe>" & vbCrLf & "</CFe>"
        sat.Resposta = ChamaSat("EnviarDadosVenda", "12345678", venda)
        Assert.True(sat.TrataErroSat() AndAlso sat.SalvaArquivoServidorLocal(GwFiscal.StatusOperacao.EMITIDO), sat.Resposta)
        Dim cupom = sat.XmlSat.informacao
        Assert.Equal("ESFIHA DE CARNE", cupom.detalhes.Single().produtos.xProd)
        Assert.Equal("20.00", cupom.total.vCFe)
        ConfereArquivos(sat, servidor, "Emissao", cupom.Id, cupom.identificacao.dataEmissao)
        Dim abertura = caixa.Vendas.Abertura
        Dim erro = Assert.ThrowsAny(Of Exception)(Function() fiscal.GravaDadosFiscal(sat.IdLoja, 0, sat.NumeroPedido, 0, abertura.CodigoOperadorAbertura, abertura.NomeOperadorAbertura, cupom.identificacao.dataHoraEmissao, Date.Now.Date,
            GwFiscal.TipoEmissorSistema.SAT, "", cupom.identificacao.nCFe, cupom.identificacao.nserieSAT, cupom.total.valorCupom, GwFiscal.StatusOperacao.EMITIDO, cupom.Id, sat.LinkDownloadServidor & sat.nomeArquivoFiscal, sat.Modulo, sat.MesaCartao))
        Assert.StartsWith("Arquivo de licença não foi encontrado!", erro.Message)
        ' The row as GravaDadosFiscal writes it (EmitirCupom leaves the till number of its parameter unset: 0).
        caixa.Ambiente.Consulta("INSERT INTO gw_fiscal (idloja, numero_pedido, numero_caixa_gerador, codigo_operador, nome_operador, datahora_emissor, data_emissor, data_base, emissor, numero_cupom, " &
                                "numero_equipamento, valor, status, chave_nfe_nfce, caminho_servidor, mesa, modulo) VALUES (@p0, @p1, 0, @p2, @p3, @p4, @p4, CURDATE(), 'SAT', @p5, @p6, @p7, 'EMITIDO', @p8, @p9, @p10, @p11)",
                                sat.IdLoja, sat.NumeroPedido, abertura.CodigoOperadorAbertura, abertura.NomeOperadorAbertura, cupom.identificacao.dataHoraEmissao, cupom.identificacao.nCFe,
                                cupom.identificacao.nserieSAT, cupom.total.valorCupom, cupom.Id, sat.LinkDownloadServidor & sat.nomeArquivoFiscal, sat.MesaCartao, sat.Modulo.ToString())
    End Sub

    ''' <summary>
    ''' cls_fiscal_sat.CancelamentoCupomFiscal of an order, as the issued-coupons screen calls it with the SAT manager off (or
    ''' the issue before a new coupon); it reads the licence file first. Behind it, its steps on the same data: the order's
    ''' gw_fiscal row as it selects it, the cancellation's XML as it writes it for a SAT in homologation, sent to the SAT
    ''' stand-in, the answer handled, the cancellation's XML kept locally and on the web server, and the row marked cancelled.
    ''' </summary>
    Private Sub CancelaSat(fiscal As GwFiscal.Emissor.Funcoes, servidor As ServidorClubeSms.Servidor, pedido As Long)
        Dim sat = fiscal.Sat
        Dim erro = Assert.ThrowsAny(Of Exception)(Function() sat.CancelamentoCupomFiscal(CStr(pedido)))
        Assert.StartsWith("Arquivo de licença não foi encontrado!", erro.Message)
        Dim configuracao = CType(Campo(sat, "configuracao").GetValue(sat), GwFiscal.cls_fiscal_configuracao)
        Dim utilitarios = CType(Campo(sat, "utilitarios").GetValue(sat), CytaRio.Funcoes)
        utilitarios.ObterConfigServidor()
        Dim cupom = caixa.Ambiente.Consulta("select id,chave_nfe_nfce,numero_caixa_gerador,codigo_operador,nome_operador from gw_fiscal where excluido=0 and idloja=@p0 and numero_pedido=@p1 order by id desc", caixa.Loja, pedido).Rows(0)
        Dim chave = CStr(cupom("chave_nfe_nfce"))
        Dim xml = "<?xml version=""1.0"" encoding=""UTF-8""?>" & vbCrLf & "<CFeCanc>" & vbCrLf & "<infCFe chCanc=""" & chave & """>" & vbCrLf & "<ide>" & vbCrLf &
                  "<CNPJ>" & Mid(configuracao.SatCnpjHomologacao, 1, 14) & "</CNPJ>" & vbCrLf & "<signAC>" & configuracao.SatAssinaturaHomologacao & "</signAC>" & vbCrLf &
                  "<numeroCaixa>" & utilitarios.PreencheValorComCaracter(cupom("numero_caixa_gerador"), "0", 3) & "</numeroCaixa>" & vbCrLf & "</ide>" & vbCrLf &
                  "<emit></emit>" & vbCrLf & "<dest></dest>" & vbCrLf & "<total></total>" & vbCrLf & "</infCFe>" & vbCrLf & "</CFeCanc>"
        sat.Resposta = ChamaSat("CancelarUltimaVenda", configuracao.SatCodigoAtivacao, chave, xml)
        Assert.True(sat.TrataErroSat() AndAlso sat.SalvaArquivoServidorLocal(GwFiscal.StatusOperacao.CANCELADO), sat.Resposta)
        Dim cancelamento = sat.XmlSatCancelamento.informacao
        Assert.Equal(chave, cancelamento.chCanc)
        ConfereArquivos(sat, servidor, "Cancelamento", cancelamento.Id, cancelamento.identificacao.dataEmissao)
        caixa.Ambiente.Consulta("UPDATE gw_fiscal SET cancelamento_codigo_operador=@p1, cancelamento_nome_operador=@p2, cancelamento_datahora=@p3, cancelamento_data=@p3, cancelamento_motivo='', excluido=1, " &
                                "cancelamento_nCFe=@p4, cancelamento_chCanc=@p5, cancelamento_caminho_servidor=@p6, status='CANCELADO' WHERE id=@p0", cupom("id"), cupom("codigo_operador"), cupom("nome_operador"),
                                cancelamento.identificacao.dataHoraEmissao, cancelamento.identificacao.nCFe, cancelamento.Id, sat.LinkDownloadServidor & "\" & sat.nomeArquivoFiscal)
    End Sub

    ''' <summary>Calls one of sat.dll's functions (mdl_import_dll_sat, the stand-in libgwsat) with a new session number and reads its answer as the code does.</summary>
    Private Function ChamaSat(funcao As String, ParamArray argumentos As Object()) As String
        _sessao += 1
        Dim dll = GetType(GwFiscal.cls_fiscal_sat).Assembly.GetType("GwFiscal.mdl_import_dll_sat", True)
        Return Runtime.InteropServices.Marshal.PtrToStringAnsi(CType(dll.GetMethod(funcao).Invoke(Nothing, {CObj(_sessao)}.Concat(argumentos).ToArray()), IntPtr))
    End Function

    ''' <summary>A coupon's XML as SalvaArquivoServidorLocal keeps it: in the three local folders and in its folder on the web server.</summary>
    Private Sub ConfereArquivos(sat As GwFiscal.cls_fiscal_sat, servidor As ServidorClubeSms.Servidor, operacao As String, id As String, data As Date)
        Dim pasta = "GwFiscal/" & operacao & "/" & caixa.Loja & "/" & data.Year & "/" & data.Month
        Assert.Contains(id, Text.Encoding.UTF8.GetString(servidor.Arquivo(pasta & "/" & id & ".xml")))
        For Each local In {sat.DiretorioLocalBase, sat.DiretorioLocalAcumulado, sat.DiretorioLocalAnoMesAcumulado}
            Assert.Contains(id, IO.File.ReadAllText(local & "\" & id & ".xml"))
        Next
    End Sub

    ''' <summary>
    ''' EmissaoDfe's note rebuilt behind the read (the note is a local of the emission) on the sale that EmitirCupom handed the
    ''' NFC-e object: identification, issuer (the store's town as its IBGE code), products, totals, payment and notes; then its
    ''' number and series, the ACBr component's emission to the tax authority (the ACBrLib stand-in), the XML kept and the row.
    ''' </summary>
    Private Sub EmiteNfce(fiscal As GwFiscal.Emissor.Funcoes)
        Dim parametro As New GwFiscal.cls_fiscal_parametro With {.IdLoja = caixa.Loja, .NumeroPedido = fiscal.NFCe.NumeroPedido, .MesaCartao = fiscal.NFCe.MesaCartao,
            .Modulo = fiscal.NFCe.ModuloVendaCupom, .ModuloFiscal = fiscal.NFCe.TipoDocumento}
        Dim nota As New ACBrLib.NFe.NotaFiscal
        For Each parte In {"DocIdentificacao", "DocEmitente", "DocDestinatario", "DocTransportadora", "DocProdutos", "DocDivisaoNFCe", "DocTotal", "DocFaturamento", "DocInfComplementar", "DocAutorizacao"}
            If parte = "DocTotal" Then Chama(fiscal, parte, nota) Else Chama(fiscal, parte, nota, parametro)
        Next
        Assert.Equal({"ESFIHA DE CARNE", "3304557"}, {nota.Produtos.Single().xProd, CStr(nota.Emitente.cMun)})
        Assert.Equal(20D, CDec(nota.Total.vNF))
        ' The number and series: NFCeGeraNumero/NFCeGeraSerie's database steps (both read the licence file first).
        Dim guid = System.Guid.NewGuid().ToString()
        caixa.Ambiente.Consulta("INSERT INTO gw_nfce_numero (idloja, guid) VALUES (@p0, @p1)", caixa.Loja, guid)
        nota.Identificacao.nNF = CInt(caixa.Ambiente.Consulta("SELECT id FROM gw_nfce_numero WHERE idloja=@p0 AND guid=@p1", caixa.Loja, guid).Rows(0)(0))
        caixa.Ambiente.Consulta("INSERT INTO gw_nfce_serie (idloja) VALUES (@p0)", caixa.Loja)
        nota.Identificacao.Serie = CInt(caixa.Ambiente.Consulta("SELECT id FROM gw_nfce_serie WHERE idloja=@p0", caixa.Loja).Rows(0)(0))
        ' The ACBr component as EmissaoDfe makes it on the note (its licence and settings as after the check), sent to the stand-in.
        Dim retorno = DFeAcbr.Novo(caixa.Ambiente, caixa.Loja, Campo(fiscal, "licenca").GetValue(fiscal), nota, parametro).Emissao(False)
        Dim chave = retorno.resposta.Envio.ItemResposta.chDFe
        Assert.Contains("<xProd>ESFIHA DE CARNE</xProd>", IO.File.ReadAllText(retorno.caminhoServidor))
        ' Its gw_fiscal row as the emission writes it before sending (EmitirCupom marks it issued after EmissaoDfe returns).
        Dim registro = caixa.Ambiente.Consulta("SELECT emissor, modulo, numero_pedido, status, valor FROM gw_fiscal WHERE idloja=@p0 AND chave_nfe_nfce=@p1", caixa.Loja, chave).Rows.Cast(Of DataRow).Single()
        Assert.Equal({"NFCE", "BALCAO", CStr(parametro.NumeroPedido), "PENDENTE"}, registro.ItemArray.Take(4).Select(Function(v) CStr(v)).ToArray())
        Assert.Equal(20D, CDec(registro("valor")))
    End Sub
End Class
