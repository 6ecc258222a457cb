' Builds the item record (ProdutoNFe) for one product on an NF-e or NFC-e and fills in its IPI and
' ICMS groups, then calls ObterPis and ObterCofins. SetProdutoDFe loads the product into the
' shared cadastro.Produtos object and copies its fiscal data into the item. It then picks and
' loads the fiscal group for the note model and the origin and destination states. The amounts are
' computed in a fixed order: IPI first (NF-e only), then the ICMS base, which may include IPI,
' then ICMS through ObterIcms, then the PIS and COFINS bases. The fields _bcIcms, _vIpi, _bcIPI,
' _bcPIS, _bcCofins and _icmsDebito carry values between these steps, and some ICMS helpers change
' _bcIcms, so each item must be finished before the next one starts.
Imports GwEnum
Imports GwEnum.Enuns
Imports NFe.Classes
Imports NFe.Utils
Imports NFe.Servicos
Imports DFe.Classes
Imports GwCadastro
Imports CytaRio
Imports ACBrLib.NFe
Imports ACBrLib.Core
Imports ACBrLib.Core.DFe
Imports ACBrLib.NFe.NFeRetorno

Namespace Emissor
Partial Public Class Funcoes
#Region "Propriedades"
#End Region

#Region "Variavéis Locais"
#End Region

#Region "Métodos Publicos"

#End Region

#Region "Metodos Privados"


    ''' <summary>
    ''' Returns the filled item, or throws when the product, its fiscal group, its origin or its NCM
    ''' is missing. The passed subtotal, acrescimo and valor_unitario are reworked locally on the
    ''' NFC-e discount path, and the later tax bases use those reworked values.
    ''' </summary>
    Private Function SetProdutoDFe(nota As NotaFiscal, codigoProduto As Long, numeroPedido As Long, contadorItem As Integer, informacaoAdicionalProduto As String, indicacaoEscala As String,
                                   cnpfFabricante As String, codigoBeneficio As String, quantidade As Decimal,
                                   valor_unitario As Decimal, subtotal As Decimal, desconto As Decimal, acrescimo As Decimal, total As Decimal, frete As Decimal, seguro As Decimal,
                                   grupoFiscal As String, cfop As String, unidadeVenda As String, vIPIDevol As Decimal) As ProdutoNFe
        Try
            Dim produto As New ProdutoNFe
            Dim itemGrupoIPI As CSTIPI
            ' The lookup reads the code from the shared cadastro object, so the code has to be set
            ' here before the search call.
            cadastro.Produtos.DadosGerais.CodigoProduto = codigoProduto
            If cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto(TipoConexaoBancoDados.Local, True, False, False, False, "", False) Then

                ' On a complementary note, the product's own fiscal settings are overwritten with
                ' the store's referenced defaults before anything is copied into the item.
                If Me.TipoNota = TipoNotaNfe.NfeComplementar Then
                    Dim func As Funcoes

                    ' func is always Nothing at this point, so a new Funcoes instance is created
                    ' on every complementary item.
                    If IsNothing(func) Then func = New Funcoes

                    Dim dt As DataTable = func.ConsultaConfigPadraoReferenciada(Me.IdLoja)

                    ' Only the first row of the referenced-defaults table is read, so that query
                    ' must return at least one row for this store.
                    cadastro.Produtos.DadosFiscal.GrupoFiscalNfe = dt.Rows(0)("grupo_fiscal_padrao_referenciado")
                    cadastro.Produtos.DadosFiscal.IpiCategoria = dt.Rows(0)("grupo_ipi_padrao_referenciado")
                    cadastro.Produtos.DadosFiscal.IpiIndicadorEscalaRelevante = dt.Rows(0)("indEscala_padrao_referenciado")
                    cadastro.Produtos.DadosFiscal.IpiCnpjFabricante = dt.Rows(0)("CNPJFab_padrao_referenciado")
                    cadastro.Produtos.DadosFiscal.IpiCodigoEnquadramentoLegal = dt.Rows(0)("ipi_codigoenquadramento_padrao_referenciado")

                End If

                With produto
                    .cProd = cadastro.Produtos.DadosGerais.CodigoProduto
                    ' The EAN has its accents removed and is cut to 14 characters, and the same
                    ' value is used for both the commercial and the tax GTIN. When there is no
                    ' EAN, both get the literal "SEM GTIN".
                    If Not String.IsNullOrEmpty(cadastro.Produtos.DadosFiscal.CodigoEan) Then
                        .cEAN = utilitarios.TrataTextoSemAcentuacaoComLimitador(cadastro.Produtos.DadosFiscal.CodigoEan, 14)
                        .cEANTrib = utilitarios.TrataTextoSemAcentuacaoComLimitador(cadastro.Produtos.DadosFiscal.CodigoEan, 14)
                    Else
                        .cEAN = "SEM GTIN"
                        .cEANTrib = "SEM GTIN"
                    End If
                    ' In the homologation environment, only item 1 gets the fixed test
                    ' description. Every other item, and every item in production, uses the
                    ' product's fiscal text cut to 120 characters.
                    If nota.Identificacao.tpAmb = ACBrLib.Core.DFe.TipoAmbiente.taHomologacao Then
                        If contadorItem = 1 Then
                            .xProd = "NOTA FISCAL EMITIDA EM AMBIENTE DE HOMOLOGACAO - SEM VALOR FISCAL"
                        Else
                            .xProd = utilitarios.TrataTextoSemAcentuacaoComLimitador(cadastro.Produtos.DadosFiscal.TextoFiscal, 120)
                        End If
                    Else
                        .xProd = utilitarios.TrataTextoSemAcentuacaoComLimitador(cadastro.Produtos.DadosFiscal.TextoFiscal, 120)
                    End If
                    .NCM = cadastro.Produtos.DadosFiscal.CodigoNcm
                    ' A CEST of up to 7 characters is padded with "0" to length 7 through
                    ' PreencheValorComCaracter. The padded value is written back to the shared
                    ' product data, not only to the item.
                    If Not String.IsNullOrEmpty(cadastro.Produtos.DadosFiscal.CodigoCest) Then
                        If Len(cadastro.Produtos.DadosFiscal.CodigoCest) <= 7 Then
                            cadastro.Produtos.DadosFiscal.CodigoCest = utilitarios.PreencheValorComCaracter(cadastro.Produtos.DadosFiscal.CodigoCest, "0", 7, CytaRio.PosicaoConteudo.Esquerda)
                        End If
                        .CEST = cadastro.Produtos.DadosFiscal.CodigoCest
                    End If
                    ' A CFOP passed by the caller takes precedence. The product's sales CFOP is
                    ' used only when the argument is null or empty.
                    .CFOP = IIf(String.IsNullOrEmpty(cfop), cadastro.Produtos.DadosFiscal.CfopVenda, cfop)
                    .uCom = unidadeVenda
                    .qCom = quantidade
                    .vUnCom = valor_unitario
                    ' vProd is the subtotal rounded to 2 places. Commercial and tax units,
                    ' quantities and unit prices are set to the same values.
                    .vProd = utilitarios.FormataMoedaBrasil(subtotal, True, 2)
                    .uTrib = unidadeVenda
                    .qTrib = quantidade
                    .vUnTrib = valor_unitario
                    .vFrete = frete
                    .vSeg = seguro
                    .vDesc = desconto
                    .vOutro = acrescimo
                    .indTot = IndicadorTotal.itSomaTotalNFe
                    .xPed = numeroPedido
                    .nItemPed = contadorItem
                    ' vIPIDevol is reset here and set again only at the end, for return notes with
                    ' a positive returned IPI.
                    .vIPIDevol = 0
                    .vTotTrib = 0
                    If Not String.IsNullOrEmpty(informacaoAdicionalProduto) Then .infAdProd = informacaoAdicionalProduto
                    ' "S" marks the scale as relevant. Any other non-empty value marks it not
                    ' relevant and also sets the manufacturer CNPJ. An empty value gives ieNulo,
                    ' and the caller's benefit code is then not applied at all.
                    If Not String.IsNullOrEmpty(indicacaoEscala) Then
                        If indicacaoEscala = "S" Then
                            .indEscala = IndEscala.ieRelevante
                        Else
                            .indEscala = IndEscala.ieNaoRelevante
                            .CNPJFab = cnpfFabricante
                        End If
                        If Not String.IsNullOrEmpty(codigoBeneficio) Then .cBenef = codigoBeneficio
                    Else
                        .indEscala = IndEscala.ieNulo
                    End If
                    Select Case nota.Identificacao.modelo
                        Case ACBrLib.Core.NFe.ModeloNFe.moNFCe
                            '-se o desconto for do ICMS não calcula
                            If desconto > .vProd Then
                                ' This value is replaced three lines below, before it is read.
                                valor_unitario = subtotal + desconto
                                subtotal += acrescimo
                                acrescimo = 0
                                valor_unitario = mdl_global.UtilitariosGlobal.FormataMoedaBrasil((subtotal + acrescimo) / quantidade, True, 9)
                                subtotal = mdl_global.UtilitariosGlobal.FormataMoedaBrasil(valor_unitario * quantidade, True, 2)
                                .qCom = quantidade
                                .vUnCom = valor_unitario
                                .vProd = utilitarios.FormataMoedaBrasil(subtotal, True, 2)
                                .uTrib = unidadeVenda
                                .qTrib = quantidade
                                .vUnTrib = valor_unitario
                                .vFrete = 0
                                .vSeg = 0
                                .vDesc = desconto
                                .vOutro = 0
                            End If

                            ' NFC-e items must have their own SAT/NFC-e fiscal group. There is no
                            ' fallback to the grupoFiscal argument on this path.
                            If cadastro.Produtos.DadosFiscal.GrupoFiscalSatNfce = "" Then
                                Throw New Exception("O Grupo Fiscal não esta configurado no produto,operação cancelada! " & cadastro.Produtos.DadosFiscal.TextoFiscal)
                            End If
                            ' The group is selected by store (taken from the first licence
                            ' client), group category and document type. UfOrigem and UfDestino
                            ' are added after the Select.
                            cadastro.Produtos.GrupoFiscal.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
                            cadastro.Produtos.GrupoFiscal.Categoria = cadastro.Produtos.DadosFiscal.GrupoFiscalSatNfce
                            cadastro.Produtos.GrupoFiscal.DocumentoFiscal = TipoDocumentoFiscal.Sat_Nfce
                        Case ACBrLib.Core.NFe.ModeloNFe.moNFe
                            ' On an NF-e, a product without an NF-e group falls back to the
                            ' grupoFiscal argument. That fallback is stored in the shared product
                            ' data, and the method throws only when both are empty.
                            If cadastro.Produtos.DadosFiscal.GrupoFiscalNfe = "" Then
                                If Not String.IsNullOrEmpty(grupoFiscal) Then
                                    cadastro.Produtos.DadosFiscal.GrupoFiscalNfe = grupoFiscal
                                Else
                                    Throw New Exception("O Grupo Fiscal não esta configurado no produto,operação cancelada! " & cadastro.Produtos.DadosFiscal.TextoFiscal)
                                End If
                            End If
                            cadastro.Produtos.GrupoFiscal.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
                            cadastro.Produtos.GrupoFiscal.Categoria = cadastro.Produtos.DadosFiscal.GrupoFiscalNfe
                            cadastro.Produtos.GrupoFiscal.DocumentoFiscal = TipoDocumentoFiscal.NFE
                    End Select
                    ' The origin state comes from the first licence client's address and the
                    ' destination state from the note recipient. CarregaVariaveis must then load
                    ' the group's rates and flags, which every later calculation in this file
                    ' reads.
                    cadastro.Produtos.GrupoFiscal.UfOrigem = licenca.Cliente(0).Endereco.Estado
                    cadastro.Produtos.GrupoFiscal.UfDestino = nota.Destinatario.UF
                    If Not cadastro.Produtos.GrupoFiscal.CarregaVariaveis Then Throw New Exception("Não foi possível obter os dados do grupo fiscal: " & cadastro.Produtos.DadosFiscal.GrupoFiscalSatNfce)
                    ' These checks come after the group has loaded. Origin must not be empty,
                    ' because the ICMS helpers turn its first character into an integer.
                    If cadastro.Produtos.DadosFiscal.OrigemMercadoria = "" Then Throw New Exception("Origem da mercadoria não foi informado no cadastro! " & cadastro.Produtos.DadosGerais.DescricaoProduto)
                    If cadastro.Produtos.DadosFiscal.CodigoNcm = "" Then Throw New Exception("Numero do NCM não foi informado no produto código: " & cadastro.Produtos.DadosGerais.CodigoProduto & " Descrição: " & cadastro.Produtos.DadosGerais.DescricaoProduto)
                    ' These shared accumulators are cleared for each item so that IPI or ICMS
                    ' debit from a previous item cannot leak into this item's ICMS, PIS or COFINS
                    ' bases.
                    _icmsDebito = 0
                    _vIpi = 0
                    ' When the group has an ICMS relief reason and its ICMS text starts with "41"
                    ' or "20", the group's benefit code is required. It replaces any benefit code
                    ' that came from the caller.
                    If Not String.IsNullOrEmpty(cadastro.Produtos.GrupoFiscal.Icms20MotDesICMS) Then
                        Select Case Mid(cadastro.Produtos.GrupoFiscal.GrupoIcmsTexto, 1, 2)
                            Case "41", "20"
                                If String.IsNullOrEmpty(cadastro.Produtos.GrupoFiscal.CBenef) Then Throw New Exception("Código do beneficio não informado!")
                                .cBenef = cadastro.Produtos.GrupoFiscal.CBenef
                            Case Else
                        End Select
                    End If
                    '---------------grupo ipi---------------                
                    If nota.Identificacao.modelo = ACBrLib.Core.NFe.ModeloNFe.moNFe Then
                        ' IPI is computed only for model NF-e, so on an NFC-e _vIpi stays 0 and
                        ' the IPI group is left as created. The IPI base is subtotal plus freight,
                        ' surcharge and insurance, rounded to 2 places. Example: 100 + 10 + 5 + 2
                        ' = 117.00.
                        itemGrupoIPI = cadastro.Produtos.GrupoFiscal.ObterGrupoIpi(cadastro.Produtos.DadosFiscal.IpiCategoria)
                        _bcIPI = utilitarios.FormataMoedaBrasil(subtotal + frete + acrescimo + seguro, True, 2)
                        ' ObterIpi must run before the ICMS base is built, because it sets the
                        ' _vIpi that the final-consumer rule below adds to that base.
                        ObterIpi(_bcIPI, produto, itemGrupoIPI)
                    End If
                    '-------------------------------------------------------------------------------------------------------------------
                    '-------------calculo base-----------
                    '----base icms-------
                    _bcIcms = utilitarios.FormataMoedaBrasil(subtotal, True, 2)
                    ' If any one of the three flags is set, the ICMS base becomes subtotal plus
                    ' freight, surcharge and insurance, each only when its own flag is set.
                    ' Otherwise it stays the rounded subtotal.
                    If cadastro.Produtos.GrupoFiscal.BaseCalculoFrete Or cadastro.Produtos.GrupoFiscal.BaseCalculoAcrescimo Or
                        cadastro.Produtos.GrupoFiscal.BaseCalculoIcmsSeguro Then

                        _bcIcms = utilitarios.FormataMoedaBrasil(subtotal + If(cadastro.Produtos.GrupoFiscal.BaseCalculoFrete, frete, 0D) + If(cadastro.Produtos.GrupoFiscal.BaseCalculoAcrescimo, acrescimo, 0D) + If(cadastro.Produtos.GrupoFiscal.BaseCalculoIcmsSeguro, seguro, 0D), True, 2)
                    End If

                    If cadastro.Produtos.GrupoFiscal.BaseCalculoPisAcrescimo Or cadastro.Produtos.GrupoFiscal.BaseCalculoPisFrete Or
                         cadastro.Produtos.GrupoFiscal.BaseCalculoIcmsSeguro Then
                    End If
                    ' For a final consumer, the IPI value is added to the ICMS base. Example: a
                    ' base of 117.00 with _vIpi 11.70 becomes 128.70.
                    If nota.Identificacao.indFinal = ACBrLib.NFe.ConsumidorFinal.cfConsumidorFinal Then
                        _bcIcms = utilitarios.FormataMoedaBrasil(_bcIcms + _vIpi, True, 2)
                    End If
                    '---------------grupo icms---------------
                    ObterIcms(produto)
                    '----base pis-------
                    _bcPIS = utilitarios.FormataMoedaBrasil(subtotal - _icmsDebito, True, 2)
                    '----base cofins-------
                    _bcCofins = utilitarios.FormataMoedaBrasil(subtotal - _icmsDebito, True, 2)
                    '---------------grupo pis---------------
                    ObterPis(produto)
                    '---------------grupo cofins---------------
                    ObterCofins(produto)

                    ' On a return note with a positive returned IPI, the item carries the returned
                    ' amount and its own vIPI is set to 0. The ICMS base had already taken in
                    ' _vIpi, so zeroing vIPI here does not change the computed ICMS. pDevol is
                    ' derived from _bcIcms and vIPIDevol through AchaPorcentagem and rounded to 2
                    ' places.
                    If nota.Identificacao.finNFe = ACBrLib.NFe.FinalidadeNFe.fnDevolucao Then
                        If vIPIDevol > 0 Then
                            .vIPIDevol = vIPIDevol
                            .IPI.vIPI = 0
                            .pDevol = utilitarios.FormataMoedaBrasil(utilitarios.AchaPorcentagem(_bcIcms, vIPIDevol, 2), True, 2)
                        End If
                    End If

                End With
            Else
                ' This is reached only when the product search returns False.
                Throw New Exception("Código: " & codigoProduto & " não encontrado no cadastro!")
            End If
            Return produto
        Catch ex As Exception
            Throw ex
        End Try
    End Function
#Region "Grupo IPI"
    ''' <summary>
    ''' Writes the IPI group of the item from the given base and CST and stores the computed IPI
    ''' value in _vIpi. The caller passes the base already rounded.
    ''' </summary>
    Private Sub ObterIpi(valorBaseCalculo As Decimal, item As ProdutoNFe, grupoIPI As CSTIPI)
        Try
            ' The CST is always recorded. Base, rate and value are filled only for CST 00, 49, 50
            ' and 99, so any other CST leaves them unset and _vIpi at 0.
            item.IPI.CST = grupoIPI
            With item.IPI
                Select Case grupoIPI
                    'tributados
                    Case CSTIPI.ipi00, CSTIPI.ipi49, CSTIPI.ipi99, CSTIPI.ipi50
                        .vBC = valorBaseCalculo
                        .pIPI = cadastro.Produtos.DadosFiscal.IpiAliquota
                        ' vIPI and _vIpi are the same rounded value, rate percent of the base.
                        ' Example: base 117.00 at 10 gives 11.70.
                        .vIPI = utilitarios.FormataMoedaBrasil(utilitarios.CalculaPorcentagem(valorBaseCalculo, cadastro.Produtos.DadosFiscal.IpiAliquota), True, 2)
                        ' A non-numeric legal framing code becomes 0. The optional class, producer
                        ' CNPJ and stamp code default to an empty string, and a non-numeric stamp
                        ' quantity defaults to 0.
                        .cEnq = IIf(IsNumeric(cadastro.Produtos.DadosFiscal.IpiCodigoEnquadramentoLegal), cadastro.Produtos.DadosFiscal.IpiCodigoEnquadramentoLegal, 0)
                        _vIpi = utilitarios.FormataMoedaBrasil(utilitarios.CalculaPorcentagem(valorBaseCalculo, cadastro.Produtos.DadosFiscal.IpiAliquota), True, 2)
                        If Not String.IsNullOrEmpty(cadastro.Produtos.DadosFiscal.IpiClasseEnquadramento) Then .clEnq = cadastro.Produtos.DadosFiscal.IpiClasseEnquadramento Else .clEnq = ""
                        If Not String.IsNullOrEmpty(cadastro.Produtos.DadosFiscal.IpicnpjProutor) Then .CNPJProd = cadastro.Produtos.DadosFiscal.IpicnpjProutor Else .CNPJProd = ""
                        If Not String.IsNullOrEmpty(cadastro.Produtos.DadosFiscal.IpiCodigoSeloControle) Then .cSelo = cadastro.Produtos.DadosFiscal.IpiCodigoSeloControle Else .cSelo = ""
                        If IsNumeric(cadastro.Produtos.DadosFiscal.IpiQtdSeloControle) Then .qSelo = cadastro.Produtos.DadosFiscal.IpiQtdSeloControle Else .qSelo = 0
                End Select
            End With
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
#End Region

#Region "Grupo Icms"
    ''' <summary>
    ''' Dispatches on the loaded group's ICMS code to one helper per CSOSN or CST. Several codes
    ''' share a helper: 102, 103, 300 and 400; 202 and 203; 40, 41 and 50. A code with no Case
    ''' leaves item.ICMS untouched.
    ''' </summary>
    Private Sub ObterIcms(item As ProdutoNFe)
        Try
            Select Case cadastro.Produtos.GrupoFiscal.GrupoIcms
                Case GrupoIcmsEnum._101_Tributada_pelo_Simples_Nacional_com_permissão_de_credito
                    Call Icms101Calculo(item)
                Case GrupoIcmsEnum._102_Tributada_pelo_Simples_Nacional_sem_permissão_de_crédito, GrupoIcmsEnum._103_Isenção_do_ICMS_no_Simples_Nacional_para_faixa_de_receita_bruta, GrupoIcmsEnum._300_Imune, GrupoIcmsEnum._400_Não_tributada_pelo_Simples_Nacional
                    Call Icms102a400Calculo(item)
                Case GrupoIcmsEnum._201_Tributada_pelo_Simples_Nacional_com_permissão_de_crédito_e_com_cobrança_do_ICMS_por_Substituição
                    Call Icms201Calculo(item)
                Case GrupoIcmsEnum._202_Tributada_pelo_Simples_Nacional_sem_permissão_de_crédito_e_com_cobrança_do_ICMS_por_Substituição_Tributária, GrupoIcmsEnum._203_Isenção_Do_ICMS_nos_Simples_Nacional_para_faixa_de_receita_bruta_e_com_cobrança_Do_ICMS_por_Substituição_Tributária
                    Call Icms202e203Calculo(item)
                Case GrupoIcmsEnum._500_ICMS_cobrado_anteriormente_por_substituição_tributária_substituído_ou_por_antecipação
                    Call Icms500Calculo(item)
                Case GrupoIcmsEnum._900_Outros
                    Call Icms900Calculo(item)
                Case GrupoIcmsEnum._00_Tributada_integralmente
                    Call Icms00Calculo(item)
                Case GrupoIcmsEnum._10_Tributada_e_com_cobrança_do_ICMS_por_substituição_tributária
                    Call Icms10Calculo(item)
                Case GrupoIcmsEnum._20_Com_redução_de_base_de_cálculo
                    Call Icms20Calculo(item)
                Case GrupoIcmsEnum._30_Isenta_ou_não_tributada_e_com_cobrança_do_ICMS_por_substituição_tributária
                    Call Icms30Calculo(item)
                Case GrupoIcmsEnum._40_Isenta, GrupoIcmsEnum._41_Não_tributada, GrupoIcmsEnum._50_Suspensão
                    Call Icms40a50Calculo(item)
                Case GrupoIcmsEnum._51_Diferimento
                    Call Icms51Calculo(item)
                Case GrupoIcmsEnum._60_ICMS_cobrado_anteriormente_por_substituição_tributária
                    Call Icms60Calculo(item)
                Case GrupoIcmsEnum._70_Com_redução_de_base_de_cálculo_e_cobrança_do_ICMS_por_substituição_tributária
                    Call Icms70Calculo(item)
                Case GrupoIcmsEnum._90_Outros
                    Call Icms90Calculo(item)
            End Select
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' CSOSN 900. A positive pRedBC first reduces the shared _bcIcms itself, and the later pDevol
    ''' calculation in SetProdutoDFe then sees that reduced base. Example: 200.00 with pRedBC 10
    ''' becomes 180.00, and pICMS 18 then gives vICMS 32.40.
    ''' </summary>
    Private Sub Icms900Calculo(item As ProdutoNFe)
        Try
            If cadastro.Produtos.GrupoFiscal.CSOSN900_pRedBC > 0 Then
                _bcIcms -= CDec(utilitarios.CalculaPorcentagem(_bcIcms, cadastro.Produtos.GrupoFiscal.CSOSN900_pRedBC))
            End If
            With item.ICMS
                .CSOSN = CSOSNIcms.csosn900
                ' The origin code is the first character of OrigemMercadoria as an integer. A
                ' non-digit there makes CInt throw.
                .orig = CInt(Mid(cadastro.Produtos.DadosFiscal.OrigemMercadoria, 1, 1)) '0
                .modBC = DeterminacaoBaseIcms.dbiNenhum
                ' pRedBC is written only when a reduction was applied, which matches the base
                ' reduction above.
                If cadastro.Produtos.GrupoFiscal.CSOSN900_pRedBC > 0 Then
                    .pRedBC = cadastro.Produtos.GrupoFiscal.CSOSN900_pRedBC
                End If
                .vBC = _bcIcms
                .pICMS = cadastro.Produtos.GrupoFiscal.CSOSN900_pICMS
                .vICMS = utilitarios.FormataMoedaBrasil(utilitarios.CalculaPorcentagem(_bcIcms, cadastro.Produtos.GrupoFiscal.CSOSN900_pICMS), True, 2)
            End With
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' CSOSN 500 carries only the code and the goods origin. No base or value is written.
    ''' </summary>
    Private Sub Icms500Calculo(item As ProdutoNFe)
        Try
            With item.ICMS
                .CSOSN = CSOSNIcms.csosn500
                .orig = CInt(Mid(cadastro.Produtos.DadosFiscal.OrigemMercadoria, 1, 1)) '0
            End With
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Shared by CSOSN 202 and 203. Each code reads its own MVA, ST base reduction and ST rate, and
    ''' both use the same calculation.
    ''' </summary>
    Private Sub Icms202e203Calculo(item As ProdutoNFe)
        Try
            Dim pMVAST As Decimal = 0
            Dim pRedBCST As Decimal = 0
            Dim pICMSST As Decimal = 0
            Dim baseCalculoSt As Decimal = 0
            With item.ICMS
                Select Case cadastro.Produtos.GrupoFiscal.GrupoIcms
                    Case GrupoIcmsEnum._202_Tributada_pelo_Simples_Nacional_sem_permissão_de_crédito_e_com_cobrança_do_ICMS_por_Substituição_Tributária
                        .CSOSN = CSOSNIcms.csosn202
                        pMVAST = cadastro.Produtos.GrupoFiscal.CSOSN202_pMVAST
                        pRedBCST = cadastro.Produtos.GrupoFiscal.CSOSN202_pRedBCST
                        pICMSST = cadastro.Produtos.GrupoFiscal.CSOSN202_pICMSST
                    Case GrupoIcmsEnum._203_Isenção_Do_ICMS_nos_Simples_Nacional_para_faixa_de_receita_bruta_e_com_cobrança_Do_ICMS_por_Substituição_Tributária
                        .CSOSN = CSOSNIcms.csosn203
                        pMVAST = cadastro.Produtos.GrupoFiscal.CSOSN203_pMVAST
                        pRedBCST = cadastro.Produtos.GrupoFiscal.CSOSN203_pRedBCST
                        pICMSST = cadastro.Produtos.GrupoFiscal.CSOSN203_pICMSST
                End Select
                ' The ST base is _bcIcms plus its MVA percent, less the ST reduction percent,
                ' rounded at each step. Example: 100.00 with MVA 40 gives 140.00. A 10 reduction
                ' then gives 126.00, and pICMSST 18 gives vICMSST 22.68.
                baseCalculoSt = utilitarios.FormataMoedaBrasil(utilitarios.CalculaPorcentagem(_bcIcms, pMVAST), True, 2)
                baseCalculoSt = utilitarios.FormataMoedaBrasil(baseCalculoSt + _bcIcms, True, 2)
                baseCalculoSt = utilitarios.FormataMoedaBrasil(baseCalculoSt - utilitarios.CalculaPorcentagem(baseCalculoSt, pRedBCST), True, 2)
                .orig = CInt(Mid(cadastro.Produtos.DadosFiscal.OrigemMercadoria, 1, 1)) '0
                ' The ST base mode is always the value-added margin, whichever code was chosen.
                .modBCST = DeterminacaoBaseIcmsST.dbisMargemValorAgregado '4
                .pMVAST = pMVAST
                .pRedBCST = pRedBCST
                .vBCST = baseCalculoSt
                .pICMSST = pICMSST
                .vICMSST = utilitarios.FormataMoedaBrasil(utilitarios.CalculaPorcentagem(baseCalculoSt, pICMSST), True, 2)
                If cadastro.Produtos.GrupoFiscal.PFCP > 0 Then
                End If
            End With
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' CSOSN 201. The Simples Nacional credit is pCredSN percent of _bcIcms. The credit is computed
    ''' twice with the same inputs, so both results are equal.
    ''' </summary>
    Private Sub Icms201Calculo(item As ProdutoNFe)
        Try
            Dim baseCalculoSt As Decimal = 0
            Dim vCreditoICMSSN As Decimal = utilitarios.FormataMoedaBrasil(utilitarios.CalculaPorcentagem(_bcIcms, cadastro.Produtos.GrupoFiscal.CSOSN201_pCredSN), True, 2)
            ' vIcmsSt is the item's own ICMS at the ST rate on the plain base. It is subtracted
            ' from the ST amount below.
            Dim vIcmsSt As Decimal = utilitarios.FormataMoedaBrasil(utilitarios.CalculaPorcentagem(_bcIcms, cadastro.Produtos.GrupoFiscal.CSOSN201_pICMSST), True, 2)
            ' The ST base is _bcIcms plus its MVA percent, less the pRedBCST percent of that sum,
            ' each part rounded to 2 places.
            Dim bcIcmsSt As Decimal = _bcIcms + utilitarios.FormataMoedaBrasil(utilitarios.CalculaPorcentagem(_bcIcms, cadastro.Produtos.GrupoFiscal.CSOSN201_pMVAST), True, 2)
            Dim valorTemp As Decimal = utilitarios.FormataMoedaBrasil(utilitarios.CalculaPorcentagem(bcIcmsSt, cadastro.Produtos.GrupoFiscal.CSOSN201_pRedBCST), True, 2)
            bcIcmsSt = utilitarios.FormataMoedaBrasil(bcIcmsSt - valorTemp, True, 2)
            vCreditoICMSSN = utilitarios.FormataMoedaBrasil(utilitarios.CalculaPorcentagem(_bcIcms, cadastro.Produtos.GrupoFiscal.CSOSN201_pCredSN), True, 2)
            ' Despite its name, baseCalculoSt holds the ST tax due here: the ST rate on the ST
            ' base, minus vIcmsSt, floored at 0. Example: _bcIcms 100.00, MVA 40, no reduction and
            ' rate 18 give a base of 140.00, gross 25.20, own ICMS 18.00 and vICMSST 7.20.
            baseCalculoSt = utilitarios.FormataMoedaBrasil(utilitarios.CalculaPorcentagem(bcIcmsSt, cadastro.Produtos.GrupoFiscal.CSOSN201_pICMSST), True, 2)
            baseCalculoSt = utilitarios.FormataMoedaBrasil(baseCalculoSt - vIcmsSt, True, 2)
            If baseCalculoSt < 0 Then baseCalculoSt = 0
            With item.ICMS
                .CSOSN = CSOSNIcms.csosn201
                .orig = CInt(Mid(cadastro.Produtos.DadosFiscal.OrigemMercadoria, 1, 1)) '0
                .modBCST = DeterminacaoBaseIcmsST.dbisMargemValorAgregado '4
                .pMVAST = cadastro.Produtos.GrupoFiscal.CSOSN201_pMVAST
                .pRedBCST = cadastro.Produtos.GrupoFiscal.CSOSN201_pRedBCST
                .vBCST = bcIcmsSt
                .pICMSST = cadastro.Produtos.GrupoFiscal.CSOSN201_pICMSST
                .vICMSST = baseCalculoSt
                .pCredSN = cadastro.Produtos.GrupoFiscal.CSOSN201_pCredSN
                ' With pCredSN 2 on a 100.00 base, the credit written here is 2.00.
                .vCredICMSSN = vCreditoICMSSN
                If cadastro.Produtos.GrupoFiscal.PFCP > 0 Then
                End If
            End With
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
#End Region

#End Region


End Class
End Namespace
