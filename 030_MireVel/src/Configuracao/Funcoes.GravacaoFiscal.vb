' Saves point-of-sale configuration to MySQL. Store-wide options go to the mirevel table, keyed by
' idloja. Per-terminal options go to gw_config_cx, keyed by idloja and numero_caixa. Fiscal-note
' settings go to their own tables. Most save methods first call VerificaConfiguracaoCadastrada or
' VerificaConfiguracaoCxCadastrada, then build UPDATE text by joining strings from parameters and
' from the shared Geral and Caixa objects, so those objects must already hold the form's values
' before a save runs. Methods without a store id take it from licenca, and the rest fill
' DevExpress combos and map printer labels to ModeloImpressoraProducaoEnum.
Option Explicit On
Imports DevExpress.XtraEditors
Imports GwEnum.Enuns
Imports GwLicenca
Imports System.IO
Imports MireVel.Configuracao.Classes

Namespace Configuracao
Partial Public Class Funcoes

    ''' <summary>
    ''' Stores the terminal's second-emitter NFC-e settings (the *_mult columns), splits the address
    ''' text into the Caixa fields, and then, if a certificate file exists, uploads a copy and swaps
    ''' the stored path for a download path.
    ''' </summary>
    Public Sub GravarFiscal(ByVal idLoja As Integer, ByVal numeroCaixa As Integer, ByVal habilitar As Boolean, ByVal chaveLicenca As String, ByVal idLojaMult As Integer, ByVal fantasia As String, ByVal razao As String, ByVal cnpj As String, ByVal ie As String, ByVal im As String, ByVal idCsc As String, ByVal codigoSegurancao As String, ByVal certificado As String, ByVal senha As String, ByVal codigoOperador As Integer, ByVal nomeOperador As String, ByVal dadosEndereco As String)
        Try
            ' Single folder name handed to CriaPastaProvedorIIS so the Certificados folder exists
            ' before the upload.
            Dim listaNomesCartas As List(Of String) = New List(Of String)
            listaNomesCartas.Add("Certificados")

            ' Runs before any Caixa field is touched, so the row being updated below is in place
            ' for this store and terminal.
            VerificaConfiguracaoCxCadastrada(idLoja, numeroCaixa)

            ' Encrypts whatever password is currently held in Caixa, in place. The password
            ' written to the database below is the senha parameter, encrypted separately.
            If Not String.IsNullOrEmpty(Caixa.NFCeSenhaCertificadoMult) = True Then
                Caixa.NFCeSenhaCertificadoMult = utilitarios.Criptografar(Caixa.NFCeSenhaCertificadoMult, "xxxxxxxx")
            End If


            ' dadosEndereco is a ", " separated list read by position: 0 CEP, 1 and 2 joined as
            ' the street, 3 district, 4 city, 5 UF, 6 state code (must parse as an integer), 8
            ' phone, 9 e-mail. Position 7 is not read. For example "01001-000, Rua A, 10, Centro,
            ' Cidade, SP, 35, x, 1199, a@b" gives street "Rua A 10" and state code 35.
            If String.IsNullOrEmpty(dadosEndereco) = False Then
                Dim dadosEnd() As String = Split(dadosEndereco, ", ")
                If dadosEnd.Length > 0 Then
                    Caixa.NFCeEmitenteCepMult = dadosEnd(0)
                    Caixa.NfceEnderecoMult = dadosEnd(1) + " " + dadosEnd(2)
                    Caixa.NfceBairroMult = dadosEnd(3)
                    Caixa.NfceMunicipoMult = dadosEnd(4)
                    Caixa.NfceUfMult = dadosEnd(5)
                    Caixa.NFCeCUFMult = CInt(dadosEnd(6))
                    Caixa.NFCeFoneMult = dadosEnd(8)
                    Caixa.NfceEmailMult = dadosEnd(9)
                End If
            End If
            ' habilitar is written as True or False, which MySQL takes as boolean literals.
            ' numero_end_mult and complemento_mult come from Caixa fields this method does not
            ' set, so they keep whatever Caixa already held. The raw dadosEndereco text is also
            ' kept in dados_mult.
            utilitarios.RealizaConecaoMysqlDataTable("update gw_config_cx set habilita_mult_nfce=" + habilitar.ToString + ",chave_licenca_nfce_mult='" + chaveLicenca + "',id_loja_nfce_mult='" + idLojaMult.ToString + "',fantasia_nfce_mult='" + fantasia + "',razao_nfce_mult='" + razao + "',razao_mult='" + razao + "',cnpj_nfce_mult='" + cnpj + "',ie_nfce_mult='" + ie + "',im_nfce_mult='" + im + "',id_csc_nfce_mult='" + idCsc + "',codigo_seg_nfce_mult='" + codigoSegurancao + "',caminho_certificado_mult='" + certificado + "',senha_certificado_mult='" + utilitarios.Criptografar(senha, "xxxxxxxx") + "',cep_mult='" + Caixa.NFCeEmitenteCepMult + "',cmun_mult='" + Caixa.NFCeCUFMult.ToString + "',crt_mult='0',cuf_mult='" + Caixa.NFCeCUFMult.ToString + "',fone_mult='" + Caixa.NFCeFoneMult + "',numero_end_mult='" + Caixa.NfceNroMult + "',uf_mult='" + Caixa.NfceUfMult + "',bairro_mult='" + Caixa.NfceBairroMult + "',complemento_mult='" + Caixa.NfceComplementeMult + "',municipio_mult='" + Caixa.NfceMunicipoMult + "',endereco_mult='" + Caixa.NfceEnderecoMult + "',dados_mult='" + dadosEndereco + "' where numero_caixa='" + numeroCaixa.ToString + "' and idloja='" + idLoja.ToString + "'")
            ' At this point caminho_certificado_mult holds the local path the user picked. This
            ' block replaces it only when that file is present on disk.
            If Not String.IsNullOrEmpty(certificado) = True Then
                If File.Exists(certificado) = True Then
                    ' A fresh GUID name keeps each uploaded certificate distinct on the server.
                    Dim nomeGuid As String = utilitarios.GetGuid
                    Dim arquivo As FileInfo = My.Computer.FileSystem.GetFileInfo(certificado)
                    ' File.Copy without the overwrite flag throws if the target exists, so any
                    ' file with the same GUID name is removed first.
                    If File.Exists(arquivo.Directory.FullName + "\" + nomeGuid + ".pfx") = True Then
                        File.Delete(arquivo.Directory.FullName + "\" + nomeGuid + ".pfx")
                    End If
                    File.Copy(certificado, arquivo.Directory.FullName + "\" + nomeGuid + ".pfx")
                    certificado = arquivo.Directory.FullName + "\" + nomeGuid + ".pfx"

                    ' Creates the Certificados folder on the server before the upload that needs
                    ' it.
                    utilitarios.CriaPastaProvedorIIS(listaNomesCartas)
                    utilitarios.SalvaArquivoParaServidor("Certificados\", certificado)

                    ' The stored value becomes a relative download path on the server API instead
                    ' of the local file path.
                    certificado = "/GwApiPdv/api/util/download/?arquivo=Certificados/" + nomeGuid + ".pfx"

                    ' VB strings have no escapes, so each "/" becomes two literal backslashes. For
                    ' example "/a/b.pfx" is stored as "\\a\\b.pfx".
                    certificado = certificado.Replace("/", "\\")

                    ' Overwrites the local path written by the first update with the server path.
                    utilitarios.RealizaConecaoMysqlDataTable("update gw_config_cx set caminho_certificado_mult='" + certificado + "' where idloja='" + idLoja.ToString + "' and numero_caixa='" + numeroCaixa.ToString + "'")
                End If
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' NFS-e overload: saves the tax regime from Geral and the series, number and batch in mirevel,
    ''' then clears this store's numbering rows and sets both counter tables' AUTO_INCREMENT. The
    ''' next generated ids then begin at the given number and series.
    ''' </summary>
    Public Sub GravarFiscal(ByVal idLoja As Long, ByVal numeroSerie As Long, ByVal numero As Long, ByVal lote As Long)
        Try
            VerificaConfiguracaoCadastrada(idLoja)
            ' The regime is not a parameter. CarregaRegimeTributario turns the value in
            ' Geral.NfseRegimeTributario into the text stored in regime_tributario.
            utilitarios.RealizaConecaoMysqlDataTable("update mirevel set regime_tributario='" + utilitarios.CarregaRegimeTributario(Geral.NfseRegimeTributario) + "',nfse_serie='" + numeroSerie.ToString + "',nfse_numero='" + numero.ToString + "',nfse_lote='" + lote.ToString + "' where idloja='" + idLoja.ToString + "'")
            utilitarios.RealizaConecaoMysqlDataTable("delete from gw_nfse_numero where idloja='" + idLoja.ToString + "'")
            utilitarios.RealizaConecaoMysqlDataTable("delete from gw_nfse_serie where idloja='" + idLoja.ToString + "'")
            ' AUTO_INCREMENT is a table-level setting in MySQL, so it affects the whole table, not
            ' only rows of this idloja.
            utilitarios.RealizaConecaoMysqlDataTable("ALTER TABLE gw_nfse_numero AUTO_INCREMENT = " + numero.ToString)
            utilitarios.RealizaConecaoMysqlDataTable("ALTER TABLE gw_nfse_serie AUTO_INCREMENT = " + numeroSerie.ToString)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Writes three stock-request switches from Geral into the store row, as Boolean.ToString
    ''' literals.
    ''' </summary>
    Public Sub GravarEstoque(ByVal idLoja As Long)
        Try
            VerificaConfiguracaoCadastrada(idLoja)
            utilitarios.RealizaConecaoMysqlDataTable("update mirevel set estoque_loja_destino_solicitacao=" + Geral.EstoqueSelecaoDestinoSolicitacao.ToString + ",estoque_ocultar_und_compra_solicitacao=" + Geral.EstoqueOcultaQtdUnCompra.ToString + ",estoque_solicitacao_nao_aceita_mesma_loja=" + Geral.EstoqueSolicitacaoNaoPermitirMesmaLoja.ToString + " where idloja='" + idLoja.ToString + "'")
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Skips the configuration check, so it updates the logo only if a mirevel row for idLojaLogo
    ''' already exists.
    ''' </summary>
    Public Sub GravarLogo(ByVal logoEmpresa As String, ByVal idLojaLogo As Integer)
        Try
            utilitarios.RealizaConecaoMysqlDataTable("update mirevel set logo='" + logoEmpresa + "' where idloja='" + idLojaLogo.ToString + "'")
        Catch ex As Exception
            ' Re-wraps only the message, so callers get a plain Exception without the original
            ' type.
            Throw New Exception(ex.Message)
        End Try
    End Sub
    Public Sub GravaBalanca(ByVal idloja As Long, numeroCaixa As Integer)
        Try
            VerificaConfiguracaoCxCadastrada(idloja, numeroCaixa)
            ' balanca_exibir_totais_pedido is written as 1 or 0 through IIf, while
            ' balanca_preco_fixo uses ToString of the Caixa value directly.
            utilitarios.RealizaConecaoMysqlDataTable("update gw_config_cx set balanca_preco_fixo=" + Caixa.BalancaSelecaoProduto.ToString + ",balanca_codigo_preco_fixo='" + CStr(Caixa.BalancaCodigoProdutoAVontade) + "',balanca_exibir_totais_pedido=" + IIf(Caixa.BalancaExibirTotaisPedido = True, 1, 0).ToString + " where idloja='" + idloja.ToString + "' and numero_caixa='" + numeroCaixa.ToString + "'")
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Public Sub GravaModuloVendasBalcao(ByVal idloja As Long, numeroCaixa As Integer)
        Try

            ' Checks the terminal configuration, yet the update that follows targets the
            ' store-wide mirevel row.
            VerificaConfiguracaoCxCadastrada(idloja, numeroCaixa)
            ' The percentage is converted to Double and formatted by FormataMoedaMysql with 2
            ' decimals before being quoted into the statement.
            utilitarios.RealizaConecaoMysqlDataTable("update mirevel set servico_balcao_pdv=" + Geral.ServicoBalcaoPdv.ToString + ",porcentagem_balcao_pdv='" + utilitarios.FormataMoedaMysql(Convert.ToDouble(Geral.PorcentagemBalcaoPdv), 2, True) + "' where idloja='" + idloja.ToString + "'")

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Label-printer settings belong to the terminal (gw_config_cx), while delivery list and
    ''' dispatch options belong to the store (mirevel), so two updates are issued.
    ''' </summary>
    Public Sub GravaDelivery(ByVal idLoja As Long, ByVal numeroCaixa As Long)
        Try
            VerificaConfiguracaoCxCadastrada(idLoja, numeroCaixa)
            utilitarios.RealizaConecaoMysqlDataTable("update gw_config_cx set delivery_expedicao_etiqueta=" + Caixa.Etiquetadora.ToString + ",delivery_expedicao_etiqueta_qtd='" + Caixa.EtiquetadoraVias.ToString + "',delivery_expedicao_etiqueta_modelo='" + Caixa.EtiquetadoraModelo.ToString + "',delivery_expedicao_etiqueta_impressora='" + Caixa.EtiquetadoraImpressora + "' where idloja='" + idLoja.ToString + "' and numero_caixa='" + numeroCaixa.ToString + "'")
            ' ExpedicaoSemProdutoZero is turned into 1 or 0; the other flags are written with
            ' ToString.
            utilitarios.RealizaConecaoMysqlDataTable("update mirevel set delivery_nao_controlar_area=" + Geral.DeliveryNaoControlaAreaAtendimento.ToString + ",expedicao_naoobs=" + Geral.DeliveryNaoExibirObsExpedicao.ToString + ",nao_imprimir_preco_zero_expedicao=" + IIf(Geral.ExpedicaoSemProdutoZero, 1, 0).ToString + ",delivery_layout_lista_pedidos='" + Geral.DeliveryLayoutListaPedidos + "' where idloja='" + idLoja.ToString + "'")
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Each row of dtDados names a mirevel column in "campo" and its value in "check". Every row
    ''' becomes its own update on the licensed store, e.g. campo "x", check "1" gives set x='1'.
    ''' </summary>
    Public Sub GravaConfigFechamentos(ByVal dtDados As DataTable)
        Try
            ' Unlike the loaders below, license data is fetched on every call and a failed fetch
            ' stops the save.
            If Not licenca.ObterDadosLicenca Then
                Throw New Exception("Não foi possível selecionar os dados da licença!")
            End If
            If dtDados.Rows.Count > 0 Then
                For i = 0 To dtDados.Rows.Count - 1
                    utilitarios.RealizaConecaoMysqlDataTable("update mirevel set " + dtDados.Rows(i)("campo").ToString + "='" + dtDados.Rows(i)("check").ToString + "' where idloja='" + licenca.Cliente(0).DadosFiscais.IdLoja.ToString + "'")
                Next
            Else
                ' An empty table is treated as an error, not as nothing to save.
                Throw New Exception("Nenhum registro econtrado!")
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    Public Sub ModeloEtiquetadoras(ByVal combo As ComboBoxEdit)
        Try
            ' Clears first so repeated calls do not duplicate the single available model.
            combo.Properties.Items.Clear()
            combo.Properties.Items.Add(ModeloEtiquetadora.Zebra_GK420T.ToString)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Offers the two column widths and selects 48 as the default text.
    ''' </summary>
    Public Sub ColunasDisponiveisImpressoras(combo As ComboBoxEdit, Optional ByVal limparCaixaTexto As Boolean = True)
        Try
            combo.Properties.Items.Clear()
            combo.Properties.Items.Add("48")
            combo.Properties.Items.Add("42")
            combo.Text = "48"

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' The reverse lookup in ObterNomeModeloImpressora matches on these exact labels, so a label
    ''' changed here must also change there.
    ''' </summary>
    Public Sub ModelosDisponiveisImpressoras(combo As ComboBoxEdit, Optional ByVal limparCaixaTexto As Boolean = True)
        Try
            combo.Properties.Items.Clear()
            combo.Properties.Items.Add("MP2800 TH")
            combo.Properties.Items.Add("BEMATECH MP4000 TH")
            combo.Properties.Items.Add("DARUMA DR700")
            combo.Properties.Items.Add("DARUMA DR800")
            combo.Properties.Items.Add("ELGIN I7")
            combo.Properties.Items.Add("ELGIN I9")
            combo.Properties.Items.Add("EPSON")
            combo.Properties.Items.Add("DIMEP")
            combo.Properties.Items.Add("GENERICA")
            combo.Properties.Items.Add("TAICON (SEM STATUS)")

            ' Leaves the text empty when asked, so no model appears chosen until the user picks
            ' one.
            If limparCaixaTexto Then
                combo.Text = ""
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Finds or creates this store's PRODUÇÃO row in gw_nota_configuracao and then updates it by
    ''' its id with the operator, the note number and series from Geral, a timestamp and the
    ''' homologation flag.
    ''' </summary>
    Public Sub GravaNFe(ByVal idLojaNfe As Long, ByVal codigoUsuario As Long, ByVal nomeUsuario As String)
        Try
            Dim dtDadosNota As DataTable = New DataTable
            dtDadosNota = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_nota_configuracao where idloja='" + idLojaNfe.ToString + "' and ambiente='PRODUÇÃO'")
            If dtDadosNota.Rows.Count <= 0 Then
                ' Inserts only idloja and ambiente, then selects again because the new row's id is
                ' needed for the update.
                utilitarios.RealizaConecaoMysqlDataTable("insert into gw_nota_configuracao (idloja,ambiente) values ('" + idLojaNfe.ToString + "','PRODUÇÃO')")
                dtDadosNota = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_nota_configuracao where idloja='" + idLojaNfe.ToString + "' and ambiente='PRODUÇÃO'")
                If dtDadosNota.Rows.Count <= 0 Then
                    Throw New Exception("Não foi possível selecionar o registro NFe!")
                End If
            End If

            ' Only row 0 is updated, so if several PRODUÇÃO rows exist for the store, the first
            ' one returned is the one changed.
            utilitarios.RealizaConecaoMysqlDataTable("update gw_nota_configuracao set codigo_operador='" + codigoUsuario.ToString + "',nome_operador='" + nomeUsuario + "',numero_nota='" + Geral.NfeNumero.ToString + "',numero_serie='" + Geral.NfeSerie.ToString + "',datahora='" + utilitarios.ObterDataHoraPadraoMysql() + "',homologacao=" + Geral.NfeHomologacao.ToString + " where id='" + dtDadosNota.Rows(0)("id").ToString + "'")

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    Public Sub MelhoraPerfomance(frm As DevExpress.XtraEditors.XtraForm)
        Try
            Dim exibirAguardeNoTerminoPrograma As Boolean
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Returns at most one mirevel row of the licensed store that still has pendente_exportacao=1.
    ''' The table is empty when nothing is pending.
    ''' </summary>
    Public Function CarregaDadosConfiguracao() As DataTable
        Try
            Dim dt As DataTable = New DataTable
            If licenca.Cliente.Count <= 0 Then
                ' License data is loaded only when no client is cached yet. Cliente(0) below needs
                ' at least one entry.
                licenca.ObterDadosLicenca()
            End If

            dt = utilitarios.RealizaConecaoMysqlDataTable("select * from mirevel where idloja='" + licenca.Cliente(0).DadosFiscais.IdLoja.ToString + "' and pendente_exportacao=1 limit 0,1")
            ' Names the table after its source so consumers can identify it.
            dt.TableName = "mirevel"

            Return dt
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns the token of a non-deleted fintech entry of the licensed store. It throws if the
    ''' entry is missing or its token is an empty string.
    ''' </summary>
    Public Function FintechCarregaToken(ByVal fintech As String) As String
        Try
            Dim dt As DataTable = New DataTable
            If licenca.Cliente.Count <= 0 Then
                licenca.ObterDadosLicenca()
            End If
            dt = utilitarios.RealizaConecaoMysqlDataTable("select token from mirevel_fintech where excluido=0 and idloja='" + licenca.Cliente(0).DadosFiscais.IdLoja.ToString + "' and fintech='" + fintech + "'")
            If dt.Rows.Count > 0 Then
                If dt.Rows(0)("token") = "" Then
                    Throw New Exception("Token vazio!")
                Else
                    Return dt.Rows(0)("token").ToString
                End If
            Else
                Throw New Exception("Fintech: " + fintech + " não encontrada no cadastro!")
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The return type is Object. With retornoTexto True it turns modeloSelecionado into a display
    ''' label. Otherwise it turns nomeModelo into the enum, e.g. "ELGIN I9" gives ElginI9. Unknown
    ''' values throw.
    ''' </summary>
    Public Function ObterNomeModeloImpressora(retornoTexto As Boolean, Optional modeloSelecionado As ModeloImpressoraProducaoEnum = ModeloImpressoraProducaoEnum.Bematech, Optional nomeModelo As String = "")

        Try
            ' The optional defaults mean a text call without a model returns the label for
            ' Bematech.
            If retornoTexto = True Then
                Select Case modeloSelecionado
                    Case ModeloImpressoraProducaoEnum.TAICON
                        Return "TAICON (SEM STATUS)"
                    Case ModeloImpressoraProducaoEnum.Generica
                        Return modeloSelecionado.ToString()
                    Case ModeloImpressoraProducaoEnum.DIMEP
                        Return modeloSelecionado.ToString()
                    Case ModeloImpressoraProducaoEnum.BematechMP2800TH
                        Return "MP2800 TH"
                    Case ModeloImpressoraProducaoEnum.Bematech
                        Return "BEMATECH MP4000 TH"
                    Case ModeloImpressoraProducaoEnum.DarumaDr700
                        Return "DARUMA DR700"
                    Case ModeloImpressoraProducaoEnum.DarumaDr800
                        Return "DARUMA DR800"
                    Case ModeloImpressoraProducaoEnum.ElginI7
                        Return "ELGIN I7"
                    Case ModeloImpressoraProducaoEnum.ElginI9
                        Return "ELGIN I9"
                    Case ModeloImpressoraProducaoEnum.Epson
                        Return "EPSON"
                    Case ModeloImpressoraProducaoEnum.NaoDefinido
                        Return ""
                    Case Else
                        Throw New Exception("Modelo não Encontrado")
                End Select
            End If

            ' Reached only when retornoTexto is False, since every branch above returns or throws.
            Select Case nomeModelo
                Case "TAICON (SEM STATUS)"
                    Return ModeloImpressoraProducaoEnum.TAICON
                Case "GENERICA"
                    Return ModeloImpressoraProducaoEnum.Generica
                Case "DIMEP"
                    Return ModeloImpressoraProducaoEnum.DIMEP
                Case "MP2800 TH"
                    Return ModeloImpressoraProducaoEnum.BematechMP2800TH
                Case "BEMATECH MP4000 TH"
                    Return ModeloImpressoraProducaoEnum.Bematech
                Case "DARUMA DR700"
                    Return ModeloImpressoraProducaoEnum.DarumaDr700
                Case "DARUMA DR800"
                    Return ModeloImpressoraProducaoEnum.DarumaDr800
                Case "ELGIN I7"
                    Return ModeloImpressoraProducaoEnum.ElginI7
                Case "ELGIN I9"
                    Return ModeloImpressoraProducaoEnum.ElginI9
                Case "EPSON"
                    Return ModeloImpressoraProducaoEnum.Epson
                Case ModeloImpressoraProducaoEnum.NaoDefinido
                    Return ""
                Case Else
                    Throw New Exception("Modelo não Encontrado")
            End Select

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function

    Public Function CarregaListagemSms(ByVal opcao As OpcaoListagemSmsEnum, ByVal idLojaSelecao As Integer) As DataTable
        Try
            Select Case opcao
                Case OpcaoListagemSmsEnum.FECHAMENTO
                    Return utilitarios.RealizaConecaoMysqlDataTable("select * from gw_sms_config where excluido=0 and idloja='" + idLojaSelecao.ToString + "' and fechamentos=1")
                Case OpcaoListagemSmsEnum.PRE_VENDA
                    Return utilitarios.RealizaConecaoMysqlDataTable("select * from gw_sms_config where excluido=0 and idloja='" + idLojaSelecao.ToString + "' and previa_movimento=1")
                Case OpcaoListagemSmsEnum.TODOS
                    Return utilitarios.RealizaConecaoMysqlDataTable("select * from gw_sms_config where excluido=0 and idloja='" + idLojaSelecao.ToString + "'")
            End Select
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
End Class
End Namespace
