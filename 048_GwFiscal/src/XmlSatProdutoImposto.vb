' Produces the imposto fragment of one SAT item. ToString first checks that a fiscal group and a
' merchandise origin are set. It then writes vItem12741 and appends the ICMS, PIS and COFINS
' groups, in that order, into one shared StringBuilder. The enum fields choose which XML element
' each tax uses, while the two-character PIS and COFINS text fields supply the CST value written
' inside that element. Any group the Select Case blocks do not list throws, so no partial fragment
' is returned, and numbers are formatted through the module-level UtilitariosGlobal helper.
Imports GwEnum, GwCadastro

Public Class XmlSatProdutoImposto

    Private _categoria As String

    Private _documentoFiscal As TipoDocumentoFiscal

    ''' <summary>
    ''' ValidarDados requires this to be non-empty, and only its first character is written as Orig,
    ''' so a value such as "0 - Nacional" yields 0.
    ''' </summary>
    Private _origemMercadoria As String

    Private _valorUnitarioFederal As Decimal

    Private _valorUnitarioMunicipal As Decimal

    ''' <summary>
    ''' Only its presence is checked in ValidarDados; its content never reaches the XML built here.
    ''' </summary>
    Private _grupoFiscalNFCeSAT As String

    Private _codigoNcm As String

    Private _codigoCest As String

    Private _cfopVenda As String

    ''' <summary>
    ''' Selects which ICMS element and which CST or CSOSN code Icms writes; any value outside the
    ''' listed cases makes ToString throw ArgumentException.
    ''' </summary>
    Private _grupoIcms As GrupoIcmsEnum

    ''' <summary>
    ''' Written as pICMS with two decimals, and only for CST 00, 20 and 90 and for CSOSN 900.
    ''' </summary>
    Private _pICMS As Double

    ''' <summary>
    ''' Chooses the PIS element, but the CST number inside it comes from _grupoPisTexto, so both
    ''' must be set to the same code.
    ''' </summary>
    Private _grupoPis As GrupoPisCofinsEnum

    ''' <summary>
    ''' Chooses the COFINS element, and the CST number comes from _grupoCofinsTexto, so the two must
    ''' agree.
    ''' </summary>
    Private _grupoCofins As GrupoPisCofinsEnum

    ''' <summary>
    ''' Hold the two-character CST codes; the "05" checks in Pis and Cofins compare against these
    ''' texts, not against the enums.
    ''' </summary>
    Private _grupoPisTexto, _grupoCofinsTexto As String

    ''' <summary>
    ''' Written as vBC for PIS/COFINS codes 01, 02 and 99; CST 05 writes 0.00 instead.
    ''' </summary>
    Private _totalVenda As Decimal

    ''' <summary>
    ''' Acts as a percentage in the Aliq and Outr branches, but as a per-unit amount with four
    ''' decimals in the Qtde branch (code 03).
    ''' </summary>
    Private _pPIS As Decimal

    ''' <summary>
    ''' Has the same two meanings as _pPIS, applied to COFINS.
    ''' </summary>
    Private _pCOFINS As Decimal

    ''' <summary>
    ''' Read only for code 03, where it is written as qBCProd with four decimals.
    ''' </summary>
    Private _qtdProduto As Double

    Private _valorUnitarioEstadual As Decimal

    ''' <summary>
    ''' Written unconditionally as vItem12741 with two decimals, ahead of the tax groups.
    ''' </summary>
    Private _valorItem12741 As Decimal

    Public Property Categoria As String
        Get
            Return _categoria
        End Get
        Set(value As String)
            _categoria = value
        End Set
    End Property

    Public Property DocumentoFiscal As TipoDocumentoFiscal
        Get
            Return _documentoFiscal
        End Get
        Set(value As TipoDocumentoFiscal)
            _documentoFiscal = value
        End Set
    End Property

    Public Property OrigemMercadoria As String
        Get
            Return _origemMercadoria
        End Get
        Set(value As String)
            _origemMercadoria = value
        End Set
    End Property

    Public Property ValorUnitarioFederal As Decimal
        Get
            Return _valorUnitarioFederal
        End Get
        Set(value As Decimal)
            _valorUnitarioFederal = value
        End Set
    End Property

    Public Property ValorUnitarioMunicipal As Decimal
        Get
            Return _valorUnitarioMunicipal
        End Get
        Set(value As Decimal)
            _valorUnitarioMunicipal = value
        End Set
    End Property

    Public Property GrupoFiscalNFCeSAT As String
        Get
            Return _grupoFiscalNFCeSAT
        End Get
        Set(value As String)
            _grupoFiscalNFCeSAT = value
        End Set
    End Property

    Public Property CodigoNcm As String
        Get
            Return _codigoNcm
        End Get
        Set(value As String)
            _codigoNcm = value
        End Set
    End Property

    Public Property CodigoCest As String
        Get
            Return _codigoCest
        End Get
        Set(value As String)
            _codigoCest = value
        End Set
    End Property

    Public Property CfopVenda As String
        Get
            Return _cfopVenda
        End Get
        Set(value As String)
            _cfopVenda = value
        End Set
    End Property

    Public Property GrupoIcms As GrupoIcmsEnum
        Get
            Return _grupoIcms
        End Get
        Set(value As GrupoIcmsEnum)
            _grupoIcms = value
        End Set
    End Property

    Public Property PICMS As Double
        Get
            Return _pICMS
        End Get
        Set(value As Double)
            _pICMS = value
        End Set
    End Property

    Public Property GrupoPis As GrupoPisCofinsEnum
        Get
            Return _grupoPis
        End Get
        Set(value As GrupoPisCofinsEnum)
            _grupoPis = value
        End Set
    End Property

    Public Property GrupoCofins As GrupoPisCofinsEnum
        Get
            Return _grupoCofins
        End Get
        Set(value As GrupoPisCofinsEnum)
            _grupoCofins = value
        End Set
    End Property

    Public Property GrupoPisTexto As String
        Get
            Return _grupoPisTexto
        End Get
        Set(value As String)
            ' Keeps only the first two characters, e.g. "01 - Operação Tributável" becomes "01"; a
            ' shorter value is kept as it is.
            _grupoPisTexto = Mid(value, 1, 2)
        End Set
    End Property

    Public Property GrupoCofinsTexto As String
        Get
            Return _grupoCofinsTexto
        End Get
        Set(value As String)
            ' Applies the same two-character cut as GrupoPisTexto.
            _grupoCofinsTexto = Mid(value, 1, 2)
        End Set
    End Property

    Public Property TotalVenda As Decimal
        Get
            Return _totalVenda
        End Get
        Set(value As Decimal)
            _totalVenda = value
        End Set
    End Property

    Public Property PPIS As Decimal
        Get
            Return _pPIS
        End Get
        Set(value As Decimal)
            _pPIS = value
        End Set
    End Property

    Public Property PCOFINS As Decimal
        Get
            Return _pCOFINS
        End Get
        Set(value As Decimal)
            _pCOFINS = value
        End Set
    End Property

    Public Property QuantidadeProduto As Double
        Get
            Return _qtdProduto
        End Get
        Set(value As Double)
            _qtdProduto = value
        End Set
    End Property

    Public Property ValorUnitarioEstadual As Decimal
        Get
            Return _valorUnitarioEstadual
        End Get
        Set(value As Decimal)
            _valorUnitarioEstadual = value
        End Set
    End Property

    Public Property ValorItem12741 As Decimal
        Get
            Return _valorItem12741
        End Get
        Set(value As Decimal)
            _valorItem12741 = value
        End Set
    End Property

    ''' <summary>
    ''' ToString calls this first so that Icms can always take the first character of the origin; it
    ''' throws a plain Exception, not an ArgumentException, naming the missing field.
    ''' </summary>
    Private Sub ValidarDados()
        Dim erro As String = "{0} não cadastrado."

        If String.IsNullOrEmpty(_grupoFiscalNFCeSAT) Then
            Throw New Exception(String.Format(erro, "Grupo fiscal"))
        End If

        If String.IsNullOrEmpty(_origemMercadoria) Then
            Throw New Exception(String.Format(erro, "Origem da mercadoria"))
        End If

    End Sub

    ''' <summary>
    ''' Appends one ICMS block, with normal-regime codes sharing elements: CST 00, 20 and 90 go into
    ''' ICMS00 with pICMS, while 40, 41 and 60 go into ICMS40 without a rate. Simples Nacional CSOSN
    ''' 102, 300, 400 and 500 share ICMSSN102 without a rate, and only 900 uses ICMSSN900 and
    ''' carries pICMS.
    ''' </summary>
    Private Sub Icms(ByRef retorno As System.Text.StringBuilder)

        retorno.AppendLine("<ICMS>")

        Select Case _grupoIcms
            Case GrupoIcmsEnum._00_Tributada_integralmente '[INTEGRAL] PERMUTAR INTEGRAL = 10
                retorno.AppendLine("<ICMS00>")
                ' Mid takes the first character, and because ValidarDados has already rejected an
                ' empty origin, this always yields one character.
                retorno.AppendLine(String.Format("<Orig>{0}</Orig>", Mid(_origemMercadoria, 1, 1)))
                retorno.AppendLine("<CST>00</CST>")
                retorno.AppendLine(String.Format("<pICMS>{0}</pICMS>", UtilitariosGlobal.FormataMoedaMysql(_pICMS, 2, True)))
                retorno.AppendLine("</ICMS00>")
            Case GrupoIcmsEnum._20_Com_redução_de_base_de_cálculo '[REDUZIDO] PERMUTAR ST = 12
                retorno.AppendLine("<ICMS00>")
                retorno.AppendLine(String.Format("<Orig>{0}</Orig>", Mid(_origemMercadoria, 1, 1)))
                retorno.AppendLine("<CST>20</CST>")
                retorno.AppendLine(String.Format("<pICMS>{0}</pICMS>", UtilitariosGlobal.FormataMoedaMysql(_pICMS, 2, True)))
                retorno.AppendLine("</ICMS00>")
            Case GrupoIcmsEnum._40_Isenta '[NT] IMUNIDADE = 14
                retorno.AppendLine("<ICMS40>")
                retorno.AppendLine(String.Format("<Orig>{0}</Orig>", Mid(_origemMercadoria, 1, 1)))
                retorno.AppendLine("<CST>40</CST>")
                retorno.AppendLine("</ICMS40>")
            Case GrupoIcmsEnum._41_Não_tributada '[IE] ISENTO = 15
                retorno.AppendLine("<ICMS40>")
                retorno.AppendLine(String.Format("<Orig>{0}</Orig>", Mid(_origemMercadoria, 1, 1)))
                retorno.AppendLine("<CST>41</CST>")
                retorno.AppendLine("</ICMS40>")
            Case GrupoIcmsEnum._60_ICMS_cobrado_anteriormente_por_substituição_tributária '[FF] PERMUTAR ST RETIDO ANTERIOMENTE = 18
                retorno.AppendLine("<ICMS40>")
                retorno.AppendLine(String.Format("<Orig>{0}</Orig>", Mid(_origemMercadoria, 1, 1)))
                retorno.AppendLine("<CST>60</CST>")
                retorno.AppendLine("</ICMS40>")
            Case GrupoIcmsEnum._90_Outros '[Outras] OUTROS = 20
                retorno.AppendLine("<ICMS00>")
                retorno.AppendLine(String.Format("<Orig>{0}</Orig>", Mid(_origemMercadoria, 1, 1)))
                retorno.AppendLine("<CST>90</CST>")
                retorno.AppendLine(String.Format("<pICMS>{0}</pICMS>", UtilitariosGlobal.FormataMoedaMysql(_pICMS, 2, True)))
                retorno.AppendLine("</ICMS00>")
            Case GrupoIcmsEnum._102_Tributada_pelo_Simples_Nacional_sem_permissão_de_crédito
                retorno.AppendLine("<ICMSSN102>")
                retorno.AppendLine(String.Format("<Orig>{0}</Orig>", Mid(_origemMercadoria, 1, 1))) 'pode ser 0 - Nacional
                retorno.AppendLine("<CSOSN>102</CSOSN>")
                retorno.AppendLine("</ICMSSN102>")
            Case GrupoIcmsEnum._300_Imune
                retorno.AppendLine("<ICMSSN102>")
                retorno.AppendLine(String.Format("<Orig>{0}</Orig>", Mid(_origemMercadoria, 1, 1))) 'pode ser 0 - Nacional
                retorno.AppendLine("<CSOSN>300</CSOSN>")
                retorno.AppendLine("</ICMSSN102>")
            Case GrupoIcmsEnum._400_Não_tributada_pelo_Simples_Nacional
                retorno.AppendLine("<ICMSSN102>")
                retorno.AppendLine(String.Format("<Orig>{0}</Orig>", Mid(_origemMercadoria, 1, 1))) 'pode ser 0 - Nacional
                retorno.AppendLine("<CSOSN>400</CSOSN>")
                retorno.AppendLine("</ICMSSN102>")
            Case GrupoIcmsEnum._500_ICMS_cobrado_anteriormente_por_substituição_tributária_substituído_ou_por_antecipação
                retorno.AppendLine("<ICMSSN102>")
                retorno.AppendLine(String.Format("<Orig>{0}</Orig>", Mid(_origemMercadoria, 1, 1))) 'pode ser 0 - Nacional
                retorno.AppendLine("<CSOSN>500</CSOSN>")
                retorno.AppendLine("</ICMSSN102>")
            Case GrupoIcmsEnum._900_Outros
                retorno.AppendLine("<ICMSSN900>")
                retorno.AppendLine(String.Format("<Orig>{0}</Orig>", Mid(_origemMercadoria, 1, 1))) 'pode ser 0 - Nacional
                retorno.AppendLine("<CSOSN>900</CSOSN>")
                retorno.AppendLine(String.Format("<pICMS>{0}</pICMS>", UtilitariosGlobal.FormataMoedaMysql(_pICMS, 2, True)))
                retorno.AppendLine("</ICMSSN900>")
            ' Any other enum value stops generation, and the message includes that enum value.
            Case Else
                Throw New ArgumentException(String.Format("Grupo icms não autorizado pelo sefaz: {0}", _grupoIcms))
        End Select

        retorno.AppendLine("</ICMS>")
    End Sub

    ''' <summary>
    ''' Appends the PIS block, choosing the element by _grupoPis and writing the CST from
    ''' _grupoPisTexto. For example, enum 01 with text "01", a total of 10.00 and _pPIS 1.65 gives
    ''' PISAliq with CST 01, vBC formatted from 10.00 with two decimals, and pPIS formatted from
    ''' 1.65.
    ''' </summary>
    Private Sub Pis(ByRef retorno As System.Text.StringBuilder)
        retorno.AppendLine("<PIS>")
        Select Case _grupoPis
            Case GrupoPisCofinsEnum._01_Operação_Tributável_base_de_cálculo_valor_da_operação_alíquota_normal_cumulativo_não_cumulativo, GrupoPisCofinsEnum._02_Operação_Tributável_base_de_cálculo_valor_da_operação_alíquota_diferenciada, GrupoPisCofinsEnum._05_Operação_Tributável_Substituição_Tributária
                retorno.AppendLine("<PISAliq>")
                retorno.AppendLine(String.Format("<CST>{0}</CST>", _grupoPisTexto))
                ' CST 05 shares PISAliq with 01 and 02 but reports a zero base; the test reads the
                ' text field, so a text other than "05" writes the full total here even when the
                ' enum is 05.
                If String.Equals(_grupoPisTexto, "05") Then 'https://www.nfe.fazenda.gov.br/portal/listaConteudo.aspx?tipoConteudo=MKKV2Bw4FsE=
                    retorno.AppendLine("<vBC>0.00</vBC>")
                Else
                    retorno.AppendLine(String.Format("<vBC>{0}</vBC>", UtilitariosGlobal.FormataMoedaMysql(_totalVenda, 2, True)))
                End If
                retorno.AppendLine(String.Format("<pPIS>{0}</pPIS>", UtilitariosGlobal.FormataValorImpostoSomenteNumero(_pPIS)))
                retorno.AppendLine("</PISAliq>")
            ' For this quantity-based code, the base is the item quantity and the rate is _pPIS
            ' read as a per-unit value, both with four decimals.
            Case GrupoPisCofinsEnum._03_Operação_Tributável_base_de_cálculo_quantidade_vendida_x_alíquota_por_unidade_de_produto
                retorno.AppendLine("<PISQtde>")
                retorno.AppendLine(String.Format("<CST>{0}</CST>", _grupoPisTexto))
                retorno.AppendLine(String.Format("<qBCProd>{0}</qBCProd>", UtilitariosGlobal.FormataMoedaMysql(_qtdProduto, 4, True)))
                retorno.AppendLine(String.Format("<vAliqProd>{0}</vAliqProd>", UtilitariosGlobal.FormataMoedaMysql(_pPIS, 4, True)))
                retorno.AppendLine("</PISQtde>")
            ' Codes 04, 06, 07, 08 and 09 write only the CST.
            Case GrupoPisCofinsEnum._08_Operação_Sem_Incidência_da_Contribuição, GrupoPisCofinsEnum._09_Operação_com_Suspensão_da_Contribuição, GrupoPisCofinsEnum._06_Operação_Tributável_alíquota_zero, GrupoPisCofinsEnum._04_Operação_Tributável_tributação_monofásica_alíquota_zero, GrupoPisCofinsEnum._07_Operação_Isenta_da_Contribuição
                retorno.AppendLine("<PISNT>")
                retorno.AppendLine(String.Format("<CST>{0}</CST>", _grupoPisTexto))
                retorno.AppendLine("</PISNT>")
            ' Code 49 uses PISSN and writes only the CST.
            Case GrupoPisCofinsEnum._49_Outras_Operações_de_Saída
                retorno.AppendLine("<PISSN>")
                retorno.AppendLine(String.Format("<CST>{0}</CST>", _grupoPisTexto))
                retorno.AppendLine("</PISSN>")
            ' Code 99 writes base and rate like PISAliq, but has no zero-base rule for 05.
            Case GrupoPisCofinsEnum._99_Outras_Operações
                retorno.AppendLine("<PISOutr>")
                retorno.AppendLine(String.Format("<CST>{0}</CST>", _grupoPisTexto))
                retorno.AppendLine(String.Format("<vBC>{0}</vBC>", UtilitariosGlobal.FormataMoedaMysql(_totalVenda, 2, True)))
                retorno.AppendLine(String.Format("<pPIS>{0}</pPIS>", UtilitariosGlobal.FormataValorImpostoSomenteNumero(_pPIS)))
                retorno.AppendLine("</PISOutr>")
            ' The message shows the text code rather than the enum, so it is blank if
            ' GrupoPisTexto was never set.
            Case Else
                Throw New ArgumentException(String.Format("Grupo pis não homologado: {0}", _grupoPisTexto))
        End Select
        retorno.AppendLine("</PIS>")
    End Sub

    ''' <summary>
    ''' Mirrors Pis element for element, using _grupoCofins, _grupoCofinsTexto and _pCOFINS, so a
    ''' change to one of these two methods usually needs the same change in the other.
    ''' </summary>
    Private Sub Cofins(ByRef retorno As System.Text.StringBuilder)
        retorno.AppendLine("<COFINS>")
        Select Case _grupoCofins
            Case GrupoPisCofinsEnum._01_Operação_Tributável_base_de_cálculo_valor_da_operação_alíquota_normal_cumulativo_não_cumulativo, GrupoPisCofinsEnum._02_Operação_Tributável_base_de_cálculo_valor_da_operação_alíquota_diferenciada, GrupoPisCofinsEnum._05_Operação_Tributável_Substituição_Tributária
                retorno.AppendLine("<COFINSAliq>")
                retorno.AppendLine(String.Format("<CST>{0}</CST>", _grupoCofinsTexto))

                ' Applies the same zero-base rule for text "05" as Pis, with the same dependence
                ' on the text field.
                If String.Equals(_grupoCofinsTexto, "05") Then
                    retorno.AppendLine("<vBC>0.00</vBC>")
                Else
                    retorno.AppendLine(String.Format("<vBC>{0}</vBC>", UtilitariosGlobal.FormataMoedaMysql(_totalVenda, 2, True)))
                End If
                retorno.AppendLine(String.Format("<pCOFINS>{0}</pCOFINS>", UtilitariosGlobal.FormataValorImpostoSomenteNumero(_pCOFINS)))
                retorno.AppendLine("</COFINSAliq>")
            Case GrupoPisCofinsEnum._03_Operação_Tributável_base_de_cálculo_quantidade_vendida_x_alíquota_por_unidade_de_produto
                retorno.AppendLine("<COFINSQtde>")
                retorno.AppendLine(String.Format("<CST>{0}</CST>", _grupoCofinsTexto))
                retorno.AppendLine(String.Format("<qBCProd>{0}</qBCProd>", UtilitariosGlobal.FormataMoedaMysql(_qtdProduto, 4, True)))
                retorno.AppendLine(String.Format("<vAliqProd>{0}</vAliqProd>", UtilitariosGlobal.FormataMoedaMysql(_pCOFINS, 4, True)))
                retorno.AppendLine("</COFINSQtde>")
            Case GrupoPisCofinsEnum._08_Operação_Sem_Incidência_da_Contribuição, GrupoPisCofinsEnum._09_Operação_com_Suspensão_da_Contribuição, GrupoPisCofinsEnum._06_Operação_Tributável_alíquota_zero, GrupoPisCofinsEnum._04_Operação_Tributável_tributação_monofásica_alíquota_zero, GrupoPisCofinsEnum._07_Operação_Isenta_da_Contribuição
                retorno.AppendLine("<COFINSNT>")
                retorno.AppendLine(String.Format("<CST>{0}</CST>", _grupoCofinsTexto))
                retorno.AppendLine("</COFINSNT>")
            Case GrupoPisCofinsEnum._49_Outras_Operações_de_Saída
                retorno.AppendLine("<COFINSSN>")
                retorno.AppendLine(String.Format("<CST>{0}</CST>", _grupoCofinsTexto))
                retorno.AppendLine("</COFINSSN>")
            Case GrupoPisCofinsEnum._99_Outras_Operações
                retorno.AppendLine("<COFINSOutr>")
                retorno.AppendLine(String.Format("<CST>{0}</CST>", _grupoCofinsTexto))
                retorno.AppendLine(String.Format("<vBC>{0}</vBC>", UtilitariosGlobal.FormataMoedaMysql(_totalVenda, 2, True)))
                retorno.AppendLine(String.Format("<pCOFINS>{0}</pCOFINS>", UtilitariosGlobal.FormataValorImpostoSomenteNumero(_pCOFINS)))
                retorno.AppendLine("</COFINSOutr>")
            Case Else
                Throw New ArgumentException(String.Format("Grupo cofins não homologado: {0}", _grupoCofinsTexto))
        End Select
        retorno.AppendLine("</COFINS>")
    End Sub

    ''' <summary>
    ''' Builds the imposto element, running validation before anything is appended. The order ICMS,
    ''' PIS, COFINS is fixed because each helper appends into the same builder, and an exception
    ''' from any helper discards the partial text. XmlSatProdutos.ToString appends the result inside
    ''' det, after prod.
    ''' </summary>
    Public Overrides Function ToString() As String
        Dim retorno As New System.Text.StringBuilder

        ValidarDados()
        retorno.AppendLine("<imposto>")
        retorno.AppendLine(String.Format("<vItem12741>{0}</vItem12741>", UtilitariosGlobal.FormataMoedaMysql(_valorItem12741, 2, True)))

        Icms(retorno)
        Pis(retorno)
        Cofins(retorno)

        retorno.AppendLine("</imposto>")

        Return retorno.ToString()
    End Function


End Class
