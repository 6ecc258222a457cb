' Builds fiscal documents in two ways. For NFSe, it writes the identification, provider and
' customer sections of an INI file under Sat\NFSe\Tmp from the first row of a note table. For
' NFe/NFCe, EmissaoDfe settles the store and loads its configuration, fills an ACBrLib NotaFiscal
' through the Doc* steps in a fixed order, sets the NFCe number and series, and hands the note to
' cls_dfe_acbr for emission. DocInfComplementar reads the sale rows, runs the IBPT calculation per
' product through the shared cadastro object, and writes the footer text into the note. Store,
' configuration and product data live in the shared members licenca, configuracaoDll and cadastro.
Imports ACBrLib.Core
Imports ACBrLib.Core.DFe
Imports ACBrLib.Core.NFe
Imports ACBrLib.NFe
Imports ACBrLib.NFSe
Imports GwCadastro
Imports GwEnum
Imports GwLicenca.Gw
Imports CytaRio

Namespace Emissor
Partial Public Class Funcoes

#Region "NFSe"

    ''' <summary>
    ''' Writes the Tomador section into the same temporary INI file as the other NFSe writers, with
    ''' every value taken from row 0. An empty table fails at the first Rows(0). NFSeGeraArquivo
    ''' checks the row count before calling this.
    ''' </summary>
    Private Sub NFSeGeraArquivoTomador(dtDados As DataTable, nomeArquivo As String)
        Try
            ' ------------------------------ Tomador ----------------------------------------- 
            utilitarios.GravaArquivoINI("Sat\NFSe\Tmp\" & nomeArquivo, "Tomador", "Tipo", dtDados.Rows(0).Item("tomador_tipo"))
            utilitarios.GravaArquivoINI("Sat\NFSe\Tmp\" & nomeArquivo, "Tomador", "CNPJCPF", dtDados.Rows(0).Item("tomador_cnpj_cpf"))
            utilitarios.GravaArquivoINI("Sat\NFSe\Tmp\" & nomeArquivo, "Tomador", "InscricaoMunicipal", dtDados.Rows(0).Item("tomador_inscricao_municipal"))
            utilitarios.GravaArquivoINI("Sat\NFSe\Tmp\" & nomeArquivo, "Tomador", "InscricaoEstadual", dtDados.Rows(0).Item("tomador_inscricao_estadual"))
            utilitarios.GravaArquivoINI("Sat\NFSe\Tmp\" & nomeArquivo, "Tomador", "RazaoSocial", dtDados.Rows(0).Item("tomador_razao_social"))
            utilitarios.GravaArquivoINI("Sat\NFSe\Tmp\" & nomeArquivo, "Tomador", "NomeFantasia", dtDados.Rows(0).Item("tomador_fantasia"))
            utilitarios.GravaArquivoINI("Sat\NFSe\Tmp\" & nomeArquivo, "Tomador", "Logradouro", dtDados.Rows(0).Item("tomador_logradouro"))
            utilitarios.GravaArquivoINI("Sat\NFSe\Tmp\" & nomeArquivo, "Tomador", "Numero", dtDados.Rows(0).Item("tomador_logradouro_numero"))
            utilitarios.GravaArquivoINI("Sat\NFSe\Tmp\" & nomeArquivo, "Tomador", "Complemento", dtDados.Rows(0).Item("tomador_logradouro_complemento"))
            utilitarios.GravaArquivoINI("Sat\NFSe\Tmp\" & nomeArquivo, "Tomador", "Bairro", dtDados.Rows(0).Item("tomador_logradouro_bairro"))
            utilitarios.GravaArquivoINI("Sat\NFSe\Tmp\" & nomeArquivo, "Tomador", "xMunicipio", dtDados.Rows(0).Item("tomador_logradouro_cidade"))
            utilitarios.GravaArquivoINI("Sat\NFSe\Tmp\" & nomeArquivo, "Tomador", "CodigoMunicipio", dtDados.Rows(0).Item("tomador_codigo_municipio"))
            utilitarios.GravaArquivoINI("Sat\NFSe\Tmp\" & nomeArquivo, "Tomador", "UF", dtDados.Rows(0).Item("tomador_logradouro_uf"))
            utilitarios.GravaArquivoINI("Sat\NFSe\Tmp\" & nomeArquivo, "Tomador", "CodigoPais", dtDados.Rows(0).Item("tomador_codigo_pais"))
            utilitarios.GravaArquivoINI("Sat\NFSe\Tmp\" & nomeArquivo, "Tomador", "xPais", dtDados.Rows(0).Item("tomador_pais"))
            utilitarios.GravaArquivoINI("Sat\NFSe\Tmp\" & nomeArquivo, "Tomador", "CEP", dtDados.Rows(0).Item("tomador_logradouro_cep"))
            utilitarios.GravaArquivoINI("Sat\NFSe\Tmp\" & nomeArquivo, "Tomador", "Telefone", dtDados.Rows(0).Item("tomador_telefone"))
            utilitarios.GravaArquivoINI("Sat\NFSe\Tmp\" & nomeArquivo, "Tomador", "Email", dtDados.Rows(0).Item("tomador_email"))
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as the customer writer, but fills the Prestador section from the prestador_*
    ''' columns of row 0. The row must exist, or the first Rows(0) access fails.
    ''' </summary>
    Private Sub NFSeGeraArquivoPrestador(dtDados As DataTable, nomeArquivo As String)
        Try
            'Geração do arquivo .ini/.dat com dados do prestador
            utilitarios.GravaArquivoINI("Sat\NFSe\Tmp\" & nomeArquivo, "Prestador", "Regime", dtDados.Rows(0).Item("prestador_regime"))
            utilitarios.GravaArquivoINI("Sat\NFSe\Tmp\" & nomeArquivo, "Prestador", "OptanteSN", dtDados.Rows(0).Item("prestador_optante_sn"))
            utilitarios.GravaArquivoINI("Sat\NFSe\Tmp\" & nomeArquivo, "Prestador", "CNPJ", dtDados.Rows(0).Item("prestador_cnpj"))
            utilitarios.GravaArquivoINI("Sat\NFSe\Tmp\" & nomeArquivo, "Prestador", "InscricaoMunicipal", dtDados.Rows(0).Item("prestador_inscricao_municipal"))
            utilitarios.GravaArquivoINI("Sat\NFSe\Tmp\" & nomeArquivo, "Prestador", "RazaoSocial", dtDados.Rows(0).Item("prestador_razao_social"))
            utilitarios.GravaArquivoINI("Sat\NFSe\Tmp\" & nomeArquivo, "Prestador", "NomeFantasia", dtDados.Rows(0).Item("prestador_fantasia"))
            utilitarios.GravaArquivoINI("Sat\NFSe\Tmp\" & nomeArquivo, "Prestador", "Logradouro", dtDados.Rows(0).Item("prestador_logradouro"))
            utilitarios.GravaArquivoINI("Sat\NFSe\Tmp\" & nomeArquivo, "Prestador", "Numero", dtDados.Rows(0).Item("prestador_logradouro_numero"))
            utilitarios.GravaArquivoINI("Sat\NFSe\Tmp\" & nomeArquivo, "Prestador", "Complemento", dtDados.Rows(0).Item("prestador_logradouro_complemento"))
            utilitarios.GravaArquivoINI("Sat\NFSe\Tmp\" & nomeArquivo, "Prestador", "Bairro", dtDados.Rows(0).Item("prestador_logradouro_bairro"))
            utilitarios.GravaArquivoINI("Sat\NFSe\Tmp\" & nomeArquivo, "Prestador", "xMunicipio", dtDados.Rows(0).Item("prestador_logradouro_cidade"))
            utilitarios.GravaArquivoINI("Sat\NFSe\Tmp\" & nomeArquivo, "Prestador", "CodigoMunicipio", dtDados.Rows(0).Item("prestador_codigo_municipio"))
            utilitarios.GravaArquivoINI("Sat\NFSe\Tmp\" & nomeArquivo, "Prestador", "UF", dtDados.Rows(0).Item("prestador_logradouro_uf"))
            utilitarios.GravaArquivoINI("Sat\NFSe\Tmp\" & nomeArquivo, "Prestador", "CodigoPais", dtDados.Rows(0).Item("prestador_codigo_pais"))
            utilitarios.GravaArquivoINI("Sat\NFSe\Tmp\" & nomeArquivo, "Prestador", "xPais", dtDados.Rows(0).Item("prestador_pais"))
            utilitarios.GravaArquivoINI("Sat\NFSe\Tmp\" & nomeArquivo, "Prestador", "CEP", dtDados.Rows(0).Item("prestador_logradouro_cep"))
            utilitarios.GravaArquivoINI("Sat\NFSe\Tmp\" & nomeArquivo, "Prestador", "Telefone", dtDados.Rows(0).Item("prestador_telefone"))
            utilitarios.GravaArquivoINI("Sat\NFSe\Tmp\" & nomeArquivo, "Prestador", "Email", dtDados.Rows(0).Item("prestador_email"))
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Producao, Status, TipoTributacaoRps, Tipo and IncentivadorCultural are written as fixed
    ''' literals. Only the RPS number, series, emission date and competence date come from the row.
    ''' </summary>
    Private Sub NFSeGeraArquivoIdentificacao(dtDados As DataTable, nomeArquivo As String)
        Try
            utilitarios.GravaArquivoINI("Sat\NFSe\Tmp\" & nomeArquivo, "IdentificacaoRps", "Producao", "1")
            utilitarios.GravaArquivoINI("Sat\NFSe\Tmp\" & nomeArquivo, "IdentificacaoRps", "Status", "1")
            utilitarios.GravaArquivoINI("Sat\NFSe\Tmp\" & nomeArquivo, "IdentificacaoRps", "TipoTributacaoRps", "1")
            utilitarios.GravaArquivoINI("Sat\NFSe\Tmp\" & nomeArquivo, "IdentificacaoRps", "Numero", dtDados.Rows(0).Item("numero_rps"))
            utilitarios.GravaArquivoINI("Sat\NFSe\Tmp\" & nomeArquivo, "IdentificacaoRps", "Serie", dtDados.Rows(0).Item("serie_rps"))
            utilitarios.GravaArquivoINI("Sat\NFSe\Tmp\" & nomeArquivo, "IdentificacaoRps", "Tipo", "3")
            utilitarios.GravaArquivoINI("Sat\NFSe\Tmp\" & nomeArquivo, "IdentificacaoRps", "DataEmissao", dtDados.Rows(0).Item("data_emissao"))
            utilitarios.GravaArquivoINI("Sat\NFSe\Tmp\" & nomeArquivo, "IdentificacaoRps", "Competencia", dtDados.Rows(0).Item("data_competencia"))
            utilitarios.GravaArquivoINI("Sat\NFSe\Tmp\" & nomeArquivo, "IdentificacaoRps", "IncentivadorCultural", "2")
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

#End Region

#Region "DFe"
    ''' <summary>
    ''' Returns the emission result from cls_dfe_acbr.Emissao. The note object is local to the call,
    ''' and the DFe member is cleared before returning.
    ''' </summary>
    Private Function EmissaoDfe(parametros As cls_fiscal_parametro) As retornoDFe
        Try
            Dim retorno As New retornoDFe
            Dim notaFiscal As New ACBrLib.NFe.NotaFiscal

            Inicializar()

            ' A non-positive IdLoja means the store is not known yet, so it is taken from the
            ' license's first client and written back into parametros. A positive IdLoja switches
            ' the license's company data to that store instead.
            If parametros.IdLoja <= 0 Then
                licenca.ObterDadosLicenca()
                parametros.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            Else
                licenca.AlteraDadosEmpresa(parametros.IdLoja)
            End If

            ' A counter sale that carries a table/card number is treated as a table sale. This
            ' matters because DocInfComplementar chooses its sales query by Modulo.
            If parametros.Modulo = ModuloVenda.BALCAO And parametros.MesaCartao > 0 Then
                parametros.Modulo = ModuloVenda.MESA
            End If

            ' The configuration is read by the store id in licenca.Cliente(0), not by
            ' parametros.IdLoja, so it depends on the branch above having set the license data.
            configuracaoDll.ObterConfiguracao(licenca.Cliente(0).DadosFiscais.IdLoja)

            DocIdentificacao(notaFiscal, parametros)
            DocEmitente(notaFiscal, parametros)
            DocDestinatario(notaFiscal, parametros)
            DocTransportadora(notaFiscal, parametros)
            DocProdutos(notaFiscal, parametros)
            DocDivisaoNFCe(notaFiscal, parametros)
            ' DocTotal receives only the note, so it can draw only on what the earlier Doc* steps
            ' put into it.
            DocTotal(notaFiscal)
            DocFaturamento(notaFiscal, parametros)
            DocInfComplementar(notaFiscal, parametros)
            DocAutorizacao(notaFiscal, parametros)

            ' NFCe gets its number and series here, after all the Doc* steps. For NFe, both stay
            ' as the earlier steps left them.
            Select Case parametros.ModuloFiscal
                Case TipoEmissorSistema.NFCE
                    notaFiscal.Identificacao.nNF = NFCe.NFCeGeraNumero()
                    notaFiscal.Identificacao.Serie = NFCe.NFCeGeraSerie()
                Case TipoEmissorSistema.NFE

            End Select


            ' The emitter is built from the finished note and the parameters, including any IdLoja
            ' filled in above.
            DFe = New cls_dfe_acbr(parametros.IdLoja, notaFiscal, parametros)

            retorno = DFe.Emissao(parametros.IsPreView)
            ' The offline status that emission may have changed is copied back into the shared
            ' configuracaoDll, so later calls in this instance see it.
            configuracaoDll.Geral.NfceStatusOffLine = DFe._configuracao.Geral.NfceStatusOffLine

            ' Clearing DFe means the next method that checks IsNothing(Me.DFe), such as
            ' DownloadXml or GerarPdf, creates a fresh emitter.
            DFe = Nothing

            Return retorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Private Sub DocInfComplementar(nota As NotaFiscal, parametros As cls_fiscal_parametro)
        Try
            Dim dtDados As New DataTable
            Dim where As String = ""
            Dim moduloVendaFisco As CytaRio.ModuloVendaEnum

            ' A model other than NFCe or NFe leaves dtDados empty, so the count check below
            ' throws.
            Select Case nota.Identificacao.modelo
                Case ModeloNFe.moNFCe
                    Select Case parametros.Modulo
                        ' Table and card sales are fetched through MesaMontaSqlMesaCartao, using
                        ' the store and the table/card number.
                        Case ModuloVenda.MESA, ModuloVenda.CARTAO
                            If parametros.Modulo = ModuloVenda.MESA Then
                                moduloVendaFisco = CytaRio.ModuloVendaEnum.MESA
                            Else
                                moduloVendaFisco = CytaRio.ModuloVendaEnum.CARTAO
                            End If

                            dtDados = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_vendas where " & utilitarios.MesaMontaSqlMesaCartao(CytaRio.OpcaoConsultaVendasEnum.IdLoja, licenca.Cliente(0).DadosFiscais.IdLoja, parametros.MesaCartao, False, True, False, ""), CytaRio.TipoConexaoBancoDados.Local, "", "evrafen")

                        ' Any module other than table or card is fetched by order number. Only
                        ' BALCAO maps to the counter footer type, and every other value maps to
                        ' DELIVERY.
                        Case Else
                            If parametros.Modulo = ModuloVenda.BALCAO Then
                                moduloVendaFisco = CytaRio.ModuloVendaEnum.BALCAO
                            Else
                                moduloVendaFisco = CytaRio.ModuloVendaEnum.DELIVERY
                            End If

                            dtDados = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_vendas where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & parametros.NumeroPedido & "'", CytaRio.TipoConexaoBancoDados.Local, "", "evrafen")
                    End Select
                ' For NFe, the complementary-note table is queried and the sub then exits, so
                ' infCpl is not set here.
                Case ModeloNFe.moNFe
                    dtDados = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_nota_complementar where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_controle='" & parametros.NumeroPedido & "'", CytaRio.TipoConexaoBancoDados.Local, "", "evrafen")
                    Exit Sub
            End Select

            If dtDados.Rows.Count <= 0 Then
                Throw New Exception("Não foi possível selecionar os dados da venda para a informações complementares!")
            End If

            ' Each sale row loads its product by code. A product that cannot be found aborts the
            ' whole footer with the code in the message.
            For i = 0 To dtDados.Rows.Count - 1
                'Carrega Informações de impostos para nota fiscal conforme implantado na lei 12.741 
                cadastro.Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
                cadastro.Produtos.DadosGerais.CodigoProduto = dtDados.Rows(i).Item("codigo_produto")
                If Not cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.Local, True, True, False, False, "", False) Then : Throw New Exception("Não foi possível carregar os dados do produto: " & dtDados.Rows(i).Item("codigo_produto")) : End If

                ' Items without an NCM code skip the IBPT calculation. The same Ncm object is used
                ' on every pass, and its TextoRetorno is read once after the loop.
                If cadastro.Produtos.DadosFiscal.CodigoNcm <> "" Then
                    ' O PRIMEIRO ITEM SEMPRE DEVE SER ZERO
                    cadastro.Produtos.Ncm.CalculaImpostoIBPT(cadastro.Produtos.DadosFiscal.CodigoNcm, dtDados.Rows(i).Item("total"), IIf(i = 0, True, False), False)
                End If
            Next

            ' The footer is built from the sale rows, the IBPT text and three configured messages,
            ' and accents are removed. Each CRLF becomes the literal characters " \n\r ", so the
            ' text stays on one line. Mid keeps at most the first 4999 characters, so a
            ' 6000-character footer is cut to characters 1 to 4999.
            nota.DadosAdicionais.infCpl = Mid(Replace(utilitarios.RemoveAcentuacao(utilitarios.FormataTextoRodapeCupomFiscal(moduloVendaFisco, EmissorFiscalEnum.DFE, dtDados, cadastro.Produtos.Ncm.TextoRetorno, configuracaoDll.Geral.MensagemFiscal1, configuracaoDll.Geral.MensagemFiscal2, configuracaoDll.Geral.MensagemFiscal3, ""), False, True, 0L, False, False, False, False, False), vbCrLf, " \n\r "), 1, 4999)

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

#End Region

End Class
End Namespace
