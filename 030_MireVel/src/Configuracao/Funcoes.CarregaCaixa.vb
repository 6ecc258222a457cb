' Loads the configuration of one cash register from the local MySQL table gw_config_cx into the
' shared Caixa settings object and one flag on Geral. The licence data is loaded first when it is
' empty, because its first client supplies the store id and register number that select the row.
' Only the first returned row is read. Its columns are copied field by field, and text codes are
' turned into enums. The active fiscal emitter is then derived from flags already loaded. The KDS
' configuration is loaded last, and only after every field has been assigned.
Imports GwEnum.Enuns
Imports GwLicenca

Namespace Configuracao
Partial Public Class Funcoes


    ''' <summary>
    ''' Returns True after filling Caixa, or False when no row matches, in which case Caixa is not
    ''' touched. Any other failure, such as a missing column or a value that cannot be converted,
    ''' comes out as an exception.
    ''' </summary>
    Private Async Function ConfiguracaoCaixaAsync() As Task(Of Boolean)
        Try
            Dim dt As DataTable = New DataTable()

            ' The query below reads licenca.Cliente(0), so the client list must be populated
            ' before it is built.
            If licenca.Cliente.Count <= 0 Then
                licenca.ObterDadosLicenca()
            End If

            ' The row is chosen by the store id and register number from the first licence
            ' client's fiscal data. Both values are embedded in the SQL text as quoted strings.
            dt = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_config_cx where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "'",
                                                          CytaRio.TipoConexaoBancoDados.MysqlLocal,
                                                          "",
                                                          "evrafen")

            ' Returning here, before any assignment, leaves every Caixa field holding what it had
            ' before the call.
            If dt.Rows.Count <= 0 Then
                Return False
            End If

            '******************* LOADS PARA AMBIENTE DE TESTE ************************

            '***R***
            Caixa.NfceHabilitaMult = dt.Rows(0)("habilita_mult_nfce")
            ' These direct assignments rely on implicit late-bound conversion from the column
            ' value to each property's type. A DBNull in a column fails that conversion and stops
            ' the load partway, leaving earlier fields already set.
            Caixa.NfceChaveLicencaMult = dt.Rows(0)("chave_licenca_nfce_mult")
            Caixa.NFCeIdLojaMult = dt.Rows(0)("id_loja_nfce_mult")
            Caixa.NFCeFantasiaMult = dt.Rows(0)("fantasia_nfce_mult")
            Caixa.NFCeRazaoSocialMult = dt.Rows(0)("razao_nfce_mult")
            Caixa.NFCeCnpjMult = dt.Rows(0)("cnpj_nfce_mult")
            Caixa.NFCeIeMult = dt.Rows(0)("ie_nfce_mult")
            Caixa.NFCeIdCscMult = dt.Rows(0)("id_csc_nfce_mult")
            Caixa.NFCeCodigoSegurancaMult = dt.Rows(0)("codigo_seg_nfce_mult")
            ' Backslashes become forward slashes, so "C:\cert\a.pfx" is stored as "C:/cert/a.pfx".
            ' The TEF folders further down are converted the other way.
            Caixa.NFCeCertificadoMult = dt.Rows(0)("caminho_certificado_mult").ToString().Replace("\", "/")
            ' The certificate password is stored encrypted (GravarFiscal, with the same key) and is
            ' only decrypted here at load time.
            Caixa.NFCeSenhaCertificadoMult = utilitarios.Descriptografa(dt.Rows(0)("senha_certificado_mult"), "xxxxxxxx")
            Caixa.NFCeEmitenteCepMult = dt.Rows(0)("cep_mult")
            Caixa.NFCeCrtMult = dt.Rows(0)("crt_mult")
            Caixa.NFCeCUFMult = dt.Rows(0)("cuf_mult")
            Caixa.NFCeFoneMult = dt.Rows(0)("fone_mult")
            Caixa.NfceNroMult = dt.Rows(0)("numero_end_mult")
            Caixa.NfceUfMult = dt.Rows(0)("uf_mult")
            Caixa.NfceBairroMult = dt.Rows(0)("bairro_mult")
            Caixa.NfceComplementeMult = dt.Rows(0)("complemento_mult")
            Caixa.NfceMunicipoMult = dt.Rows(0)("municipio_mult")
            ' NFCeRazaoSocialMult keeps the value from razao_nfce_mult; razao_mult goes to
            ' NFCeRazaoMult.
            Caixa.NFCeRazaoSocialMult = dt.Rows(0)("razao_nfce_mult")
            Caixa.NFCeRazaoMult = dt.Rows(0)("razao_mult")
            Caixa.NfceEnderecoMult = dt.Rows(0)("endereco_mult")
            Caixa.NfceDadosMult = dt.Rows(0)("dados_mult")

            ' The protocol column is matched as text. Any value other than "GERTEC", including
            ' "VT100" or an unknown string, ends up as VT100.
            Select Case dt.Rows(0)("mt_protocolo")              'R   ***ATIVA BALANCA E TECLADO***
                Case "VT100"
                    Caixa.MicroTerminalProtocolo = MicroTerminalProtocolo.VT100
                Case "GERTEC"
                    Caixa.MicroTerminalProtocolo = MicroTerminalProtocolo.GERTEC
                Case Else
                    Caixa.MicroTerminalProtocolo = MicroTerminalProtocolo.VT100
            End Select

            Caixa.MicroTerminalPorta = dt.Rows(0)("mt_porta")   'R
            Caixa.NfceOffLine = dt.Rows(0)("nfce_off")           'R
            Caixa.BalancaSelecaoProduto = dt.Rows(0)("balanca_preco_fixo")
            Caixa.BalancaCodigoProdutoAVontade = CType(dt.Rows(0)("balanca_codigo_preco_fixo"), Long)
            Caixa.IgnorarProdutosEspeciais = dt.Rows(0)("ignorar_especiais")

            '***LOADS DE ETIQUETADORA***
            Caixa.Etiquetadora = dt.Rows(0)("delivery_expedicao_etiqueta")
            ' Only "ELGIN" sets a model. Any other text leaves EtiquetadoraModelo as it was before
            ' this load.
            Select Case dt.Rows(0)("delivery_expedicao_etiqueta_modelo")
                Case "ELGIN"
                    Caixa.EtiquetadoraModelo = ModeloEtiquetadora.Elgin9634
            End Select
            Caixa.EtiquetadoraVias = CType(dt.Rows(0)("delivery_expedicao_etiqueta_qtd"), Integer)
            Caixa.EtiquetadoraImpressora = CType(dt.Rows(0)("delivery_expedicao_etiqueta_impressora"), String)

            '***OPERACIONAL
            Caixa.FocarBalcao = dt.Rows(0)("balcao_obs_lancamento")    'R
            Caixa.FocarDelivery = dt.Rows(0)("delivery_obs_lancamento") 'R
            Caixa.FocarMesaCartao = dt.Rows(0)("mesa_obs_lancamento") 'R
            ' Only the exact text "LOJA" gives Loja, and every other value, an empty one included,
            ' gives Fabrica.
            Caixa.PainelAreaControle = IIf(dt.Rows(0)("area_controle_painel") = "LOJA", PainelAreaControle.Loja, PainelAreaControle.Fabrica)
            Caixa.MicroTerminalIp = dt.Rows(0)("mt_ip")
            Caixa.BalancaExibirPeso = dt.Rows(0)("balancao_exibir_peso")
            Caixa.BalancaExibirUnitario = dt.Rows(0)("balancao_exibir_unitario")
            Caixa.BalancaExibirTotal = dt.Rows(0)("balancao_exibir_total")
            Caixa.BalancaNumeracaoAutomatica = dt.Rows(0)("balancao_numeracao_automatica")
            Caixa.BalancaImprimirComanda = dt.Rows(0)("balancao_imprimir_comanda")

            ' On a parse failure, TryParse still writes the enum's default value into
            ' LayoutGuardiaoWeb, so an unrecognised layout name resets it rather than keeping the
            ' old value.
            Dim isValidEnum As Boolean = System.Enum.TryParse(dt.Rows(0)("layout_guardiao_web"), Caixa.LayoutGuardiaoWeb)

            Caixa.BalancaNumeroComanda = CType(dt.Rows(0)("balancao_numero"), Long)
            ' The flag is True only when the column converts to exactly 1. For example, 0 or 2
            ' both give False.
            Caixa.BalancaExibirTotaisPedido = CType(dt.Rows(0)("balanca_exibir_totais_pedido"), Integer) = 1
            Caixa.BalancaCodigoProduto = CType(dt.Rows(0)("balancao_codigo_produto"), Long)
            Caixa.BalancaDescricaoProduto = CType(dt.Rows(0)("balancao_descricao_produto"), String)

            Dim balancaEnum = dt.Rows(0)("balancao_automatica")

            ' Only the two listed texts change BalancaAutomatica. Any other value keeps the
            ' previous setting.
            Select Case balancaEnum
                Case "BALANCA NORMAL"
                    Caixa.BalancaAutomatica = BalancaAutomatica.Manual
                Case "BALANCA PEDIDOS"
                    Caixa.BalancaAutomatica = BalancaAutomatica.Automatica
            End Select

            ' Painél Controle e Painel Tela
            Caixa.PainelControle = CType(IIf(dt.Rows(0)("painel_controle") = "Nº CONTROLE", PainelControle.Numeros_Comandas, PainelControle.Nome_Cliente), PainelControle)
            Caixa.PainelTela = CType(IIf(dt.Rows(0)("painel_tela") = "FULL", PainelTela.TelaCheia, PainelTela.TelaMetade), PainelTela)

            Dim modulo As Object = dt.Rows(0)("painel_senha_modulo")
            Select Case modulo
                Case "BALCAO"
                    Caixa.painelModulo = PainelSenha.Balcao
                Case "DELIVERY"
                    Caixa.painelModulo = PainelSenha.Delivery
                Case "TODOS"
                    Caixa.painelModulo = PainelSenha.Todos
            End Select

            Caixa.TerminalLancamento = dt.Rows(0)("terminal_lancamento")
            Caixa.BiometriaAtiva = dt.Rows(0)("biometria_ativa")
            Caixa.NaoUsarGerenciadorSat = dt.Rows(0)("nao_trabalhar_gerenciador")
            Caixa.PortaWampSat = dt.Rows(0)("porta_wamp")
            Caixa.SatMaximoTerminal = dt.Rows(0)("maximo_terminal")

            '********************** CARREGAMENTO ABA EMISSOR NFCE/ECF/SAT ********************************

            Caixa.Balanca = CBool(dt.Rows(0)("balanca"))
            Caixa.BalancaModelo = CStr(dt.Rows(0)("modelo_balanca"))
            ' The stored value is only the port number, so a column value of 3 becomes "COM3".
            Caixa.BalancaPorta = CStr("COM" & dt.Rows(0)("porta_serial_balanca"))
            Caixa.BalancaVelocidade = CType(dt.Rows(0)("velocidade_balanca_cx"), Integer)

            Caixa.CheckOutHabilitado = CType(dt.Rows(0)("checkout_manual"), Boolean)
            Caixa.CupomEletronico = CBool(dt.Rows(0)("cupom_eletronico"))

            '** CONFIGS FISCAIS
            Caixa.EcfBitDeParada = CDbl(dt.Rows(0)("ecf_bit_de_parada"))
            Caixa.EcfBitPorDados = CType(dt.Rows(0)("ecf_bit_por_dados"), Integer)
            Caixa.EcfControleFluxo = CStr(dt.Rows(0)("ecf_controle_fluxo"))
            Caixa.EcfCorteManual = CType(dt.Rows(0)("corte_manual"), Boolean)
            Caixa.EcfGravarFormaRecebimento = CType(dt.Rows(0)("grava_ecf"), Boolean)
            Caixa.EcfModelo = CStr(dt.Rows(0)("modelo_ecf"))
            Caixa.EcfParidade = CStr(dt.Rows(0)("ecf_paridade"))
            Caixa.EcfPorta = CStr(dt.Rows(0)("porta_serial_ecf"))
            Caixa.EcfVelocidade = CType(dt.Rows(0)("ecf_bit_por_segundo"), Integer)
            Caixa.EcfNumeroSerie = CStr(dt.Rows(0)("numero_serie_ecf"))

            '** MODULO SAT
            Caixa.HabilitarNFCe = CType(dt.Rows(0)("nfce_habilitado"), Boolean)
            Caixa.HabilitarPosWifi = CType(dt.Rows(0)("controle_poswifi"), Boolean)
            Caixa.HabilitarSat = CType(dt.Rows(0)("sat_habilitado"), Boolean)

            '*definindo o emissor ativo
            If Caixa.CupomEletronico Then
                If Caixa.HabilitarNFCe Then
                    Caixa.EmissorAtivo = ModeloEmissor.NFCE
                ElseIf Caixa.HabilitarSat Then
                    Caixa.EmissorAtivo = ModeloEmissor.SAT
                Else
                    Caixa.EmissorAtivo = ModeloEmissor.NENHUM
                End If
            Else
                Caixa.EmissorAtivo = ModeloEmissor.ECF
            End If

            Caixa.ModuloBalcaoTeclado = CType(dt.Rows(0)("balcao_teclador"), Boolean)
            Caixa.ModuloBalcaoTouch = CType(dt.Rows(0)("balcao_touch"), Boolean)
            Caixa.ModuloBilheteiro = CType(dt.Rows(0)("bilheteiro_ingresso"), Boolean)
            Caixa.ModuloBilheteiroServico = CType(dt.Rows(0)("bilheteiro_servico"), Boolean)
            Caixa.ModuloCartaoTeclado = CType(dt.Rows(0)("cartao_teclador"), Boolean)
            Caixa.ModuloCartaoTouch = CType(dt.Rows(0)("cartao_touch"), Boolean)
            Caixa.ModuloDeliveryTeclado = CType(dt.Rows(0)("delivery_teclado"), Boolean)
            Caixa.ModuloMesaTeclado = CType(dt.Rows(0)("mesa_teclador"), Boolean)
            Caixa.ModuloMesaTouch = CType(dt.Rows(0)("mesa_touch"), Boolean)
            Caixa.NfceCodigoSeguranca = CStr(dt.Rows(0)("nfce_chave"))
            Caixa.NfceCsc = CStr(dt.Rows(0)("nfce_id_csc"))
            Caixa.SatCodigoAtivacao = CStr(dt.Rows(0)("codigo_ativacao"))
            Caixa.SatCodigoVinculacao = CStr(dt.Rows(0)("codigo_vinculacao"))
            Caixa.SatFabricante = CStr(dt.Rows(0)("fabricante_sat"))
            Caixa.SatServidor = CStr(dt.Rows(0)("servidor_sat"))

            Caixa.TefAvulso = CType(dt.Rows(0)("tef_valoravulso"), Boolean)
            Caixa.TefHabilitado = CType(dt.Rows(0)("tef"), Boolean)
            Caixa.TefModelo = CStr(dt.Rows(0)("modelo_tef"))
            ' Forward slashes are turned into backslashes, so "C:/tef/req" is stored as
            ' "C:\tef\req".
            Caixa.TefPastaReq = Replace(CStr(dt.Rows(0)("tef_caminho_req")), "/", "\")
            Caixa.TefPastaResp = Replace(CStr(dt.Rows(0)("tef_caminho_resp")), "/", "\")

            '*parcelamento TEF
            Caixa.TefAtivarParcelamento = CType(dt.Rows(0)("tef_ativar_parcelamento"), Boolean)
            Caixa.TefTipoParcelamento = CType(dt.Rows(0)("tef_tipo_parcelamento"), String)
            Caixa.TefQtdMaxParcelas = CType(dt.Rows(0)("tef_qtd_parcelas"), Integer)
            Caixa.TefPagamentoPix = CType(dt.Rows(0)("tef_pagamento_pix"), String)
            Caixa.OcultarValoresMapa = CType(dt.Rows(0)("nao_visualizar_total_mapa"), Boolean)

            Caixa.CaminhoCompletoServidorSat = Caixa.SatServidor & ":" & Caixa.PortaWampSat
            Caixa.SelecionarTodosItensLancamento = CType(dt.Rows(0)("selecionar_todos_itens_no_lancamento"), Boolean)

            Caixa.HabilitarMultiSat = CType(dt.Rows(0)("habilitar_multi_sat"), Boolean)
            Caixa.ChaveLicencaGwMultiSat = CType(dt.Rows(0)("chave_licenca_gw"), String)
            Caixa.RazaoSocialMultiSat = CType(dt.Rows(0)("razao_social_multi_sat"), String)
            Caixa.CnpjMultiSat = CType(dt.Rows(0)("cnpj_multi_sat"), String)
            Caixa.IeMultiSat = CType(dt.Rows(0)("ie_multi_sat"), String)
            Caixa.ImMultiSat = CType(dt.Rows(0)("im_multi_sat"), String)
            Caixa.IdlojaMultiSat = CType(dt.Rows(0)("idloja_multi_sat"), Long)

            ' This is the only setting written to Geral instead of Caixa.
            Geral.PortariaAbrirTelaCadastro = CType(dt.Rows(0)("portaria_tela_inicial"), Boolean)

            ' It runs only after every Caixa field above has been assigned without an exception.
            CarregarConfigKds()

            Return True
        Catch ex As Exception
            ' The rethrow keeps the original stack trace. As a result, False is returned only when
            ' no matching row exists.
            Throw
        End Try
    End Function

End Class
End Namespace
