' Fills the ICMS and PIS groups of one NF-e item (ProdutoNFe) from the tax settings of the product
' loaded in cadastro.Produtos, with one private routine per CST or CSOSN family. Every routine
' reads the shared base fields _bcIcms or _bcPIS and the product's GrupoFiscal and DadosFiscal, so
' those must already describe the same item before a routine runs. Each routine writes straight
' into item.ICMS or item.PIS. Amounts come from CalculaPorcentagem and are rounded to two places
' by FormataMoedaBrasil at every step, so later figures build on earlier rounded ones. ObterPis
' dispatches on the PIS group and hands groups 01 and 02 to Pis01_02Calculo, Icms00Calculo also
' stores its ICMS value in _icmsDebito, and each routine rethrows any exception to its caller.
Imports ACBrLib.Core
Imports ACBrLib.Core.DFe
Imports ACBrLib.Core.NFSe
Imports ACBrLib.NFe
Imports ACBrLib.NFSe
Imports DFe.Utils
Imports MireVel
Imports GwEnum
Imports GwLicenca
Imports GwUtil
Imports CytaRio

Namespace Emissor
    Partial Public Class Funcoes
        ''' <summary>
        ''' Sets Simples Nacional CSOSN 102, 103, 300 or 400 from the product's ICMS group, with no
        ''' amounts; a group outside those four leaves CSOSN as it was, though orig is still
        ''' written.
        ''' </summary>
        Private Sub Icms102a400Calculo(item As ProdutoNFe)
            Try
                With item.ICMS
                    Select Case cadastro.Produtos.GrupoFiscal.GrupoIcms
                        Case GwCadastro.GrupoIcmsEnum._102_Tributada_pelo_Simples_Nacional_sem_permissão_de_crédito
                            .CSOSN = CSOSNIcms.csosn102
                        Case GwCadastro.GrupoIcmsEnum._103_Isenção_do_ICMS_no_Simples_Nacional_para_faixa_de_receita_bruta
                            .CSOSN = CSOSNIcms.csosn103
                        Case GwCadastro.GrupoIcmsEnum._300_Imune
                            .CSOSN = CSOSNIcms.csosn300
                        Case GwCadastro.GrupoIcmsEnum._400_Não_tributada_pelo_Simples_Nacional
                            .CSOSN = CSOSNIcms.csosn400
                    End Select
                    ' orig takes only the first character of the product's origin text, so the
                    ' origin code must lead that text.
                    .orig = Mid(cadastro.Produtos.DadosFiscal.OrigemMercadoria, 1, 1)
                End With
            Catch ex As Exception
                Throw ex
            End Try
        End Sub
        ''' <summary>
        ''' CSOSN 101 reports the Simples Nacional credit: pCredSN is copied from the group and
        ''' vCredICMSSN is that share of _bcIcms, rounded to two places.
        ''' </summary>
        Private Sub Icms101Calculo(ByVal item As ProdutoNFe)
            Try
                With item.ICMS
                    .CSOSN = CSOSNIcms.csosn101
                    .orig = Mid(cadastro.Produtos.DadosFiscal.OrigemMercadoria, 1, 1)

                    .pCredSN = cadastro.Produtos.GrupoFiscal.CSOSN101_pCredSN
                    ' Taking CalculaPorcentagem as the given percent of the value, a base of
                    ' 200.00 at a pCredSN of 2.5 gives a credit of 5.00.
                    .vCredICMSSN = utilitarios.FormataMoedaBrasil(utilitarios.CalculaPorcentagem(Convert.ToDouble(_bcIcms), cadastro.Produtos.GrupoFiscal.CSOSN101_pCredSN), True, 2)


                End With
            Catch ex As Exception
                Throw ex
            End Try
        End Sub
        ''' <summary>
        ''' CST 70 sets only the code and origin; no base, rate, reduction or ST amount is filled
        ''' here.
        ''' </summary>
        Private Sub Icms70Calculo(item As ProdutoNFe)
            Try
                With item.ICMS
                    .CST = CSTIcms.cst70
                    .orig = Mid(cadastro.Produtos.DadosFiscal.OrigemMercadoria, 1, 1)
                End With
            Catch ex As Exception
                Throw ex
            End Try
        End Sub
        Private Sub Icms51Calculo(item As ProdutoNFe)
            Try
                ' Here vBC is _bcIcms minus its pRedBC share, as in Icms20Calculo. Each step is
                ' rounded to two places before feeding the next, so
                ' vICMS is exactly the difference of the two rounded figures.
                Dim vBC As Decimal = utilitarios.FormataMoedaBrasil(Convert.ToDouble(_bcIcms) - utilitarios.CalculaPorcentagem(Convert.ToDouble(_bcIcms), cadastro.Produtos.GrupoFiscal.Icms51_pRedBC), True, 2)
                ' Worked chain: base 1000.00 with pRedBC 20 gives vBC 800.00, pICMS 18 gives
                ' vICMSOp 144.00, pDif 50 defers 72.00 and leaves vICMS 72.00.
                Dim vICMSOp As Decimal = utilitarios.FormataMoedaBrasil(utilitarios.CalculaPorcentagem(Convert.ToDouble(vBC), cadastro.Produtos.GrupoFiscal.Icms51_pICMS), True, 2)
                Dim vICMSDif As Decimal = utilitarios.FormataMoedaBrasil(utilitarios.CalculaPorcentagem(Convert.ToDouble(vICMSOp), cadastro.Produtos.GrupoFiscal.Icms51_pDif), True, 2)
                Dim vICMS As Decimal = utilitarios.FormataMoedaBrasil(vICMSOp - vICMSDif, True, 2)
                With item.ICMS
                    .CST = CSTIcms.cst51
                    .orig = Mid(cadastro.Produtos.DadosFiscal.OrigemMercadoria, 1, 1)

                    .pRedBC = cadastro.Produtos.GrupoFiscal.Icms51_pRedBC
                    .vBC = vBC
                    .pICMS = cadastro.Produtos.GrupoFiscal.Icms51_pICMS
                    .vICMSOp = vICMSOp
                    .pDif = cadastro.Produtos.GrupoFiscal.Icms51_pDif
                    .vICMSDif = vICMSDif
                    .vICMS = vICMS

                    ' FCP fields are written only when PFCP is positive, and they use the reduced
                    ' vBC rather than _bcIcms, so 2 percent on the 800.00 above gives 16.00.
                    If cadastro.Produtos.GrupoFiscal.PFCP > 0 Then
                        .vBCFCP = vBC
                        .pFCP = cadastro.Produtos.GrupoFiscal.PFCP
                        .vFCP = utilitarios.FormataMoedaBrasil(utilitarios.CalculaPorcentagem(Convert.ToDouble(vBC), Convert.ToDouble(cadastro.Produtos.GrupoFiscal.PFCP)), True, 2)
                    End If

                End With
            Catch ex As Exception
                Throw ex
            End Try
        End Sub
        ''' <summary>
        ''' CST 30 fills only the ST group, reporting the reduction of the ST base as desonerated
        ''' ICMS.
        ''' </summary>
        Private Sub Icms30Calculo(item As ProdutoNFe)
            Try
                ' vBCST first holds only the MVA share of the base, and the next line adds the
                ' base back; for example, 100.00 at 40 percent MVA gives 40.00 and then 140.00.
                Dim vBCST As Decimal = utilitarios.FormataMoedaBrasil(utilitarios.CalculaPorcentagem(Convert.ToDouble(_bcIcms), cadastro.Produtos.GrupoFiscal.Icms30_pMVAST), True, 2)
                vBCST = utilitarios.FormataMoedaBrasil(vBCST + _bcIcms, True, 2)
                ' The pRedBCST share of the ST base becomes vICMSDeson and is then subtracted: 10
                ' percent of 140.00 is 14.00, leaving a vBCST of 126.00.
                Dim vICMSDeson As Decimal = utilitarios.FormataMoedaBrasil(utilitarios.CalculaPorcentagem(Convert.ToDouble(vBCST), cadastro.Produtos.GrupoFiscal.Icms30_pRedBCST), True, 2)
                vBCST = utilitarios.FormataMoedaBrasil(vBCST - vICMSDeson, True, 2)
                With item.ICMS
                    .CST = CSTIcms.cst30

                    .orig = Mid(cadastro.Produtos.DadosFiscal.OrigemMercadoria, 1, 1)
                    .modBCST = DeterminacaoBaseIcmsST.dbisMargemValorAgregado
                    .pMVAST = cadastro.Produtos.GrupoFiscal.Icms30_pMVAST
                    .pRedBCST = cadastro.Produtos.GrupoFiscal.Icms30_pRedBCST
                    .vBCST = vBCST
                    .pICMSST = cadastro.Produtos.GrupoFiscal.Icms30_pICMSST
                    ' ST tax comes from the reduced vBCST, so 18 percent of 126.00 gives 22.68.
                    .vICMSST = utilitarios.FormataMoedaBrasil(utilitarios.CalculaPorcentagem(Convert.ToDouble(vBCST), cadastro.Produtos.GrupoFiscal.Icms30_pICMSST), True, 2)
                    .vICMSDeson = vICMSDeson
                    ' The desoneration motive is fixed to the "other" value whatever the product
                    ' configures.
                    .motDesICMS = MotivoDesoneracaoICMS.OutrosmotDesICMS
                    ' With a positive PFCP, FCP-ST is charged on the reduced ST base, matching
                    ' vBCST.
                    If cadastro.Produtos.GrupoFiscal.PFCP > 0 Then
                        .vBCFCPST = vBCST
                        .pFCPST = cadastro.Produtos.GrupoFiscal.PFCP
                        .vFCPST = utilitarios.FormataMoedaBrasil(utilitarios.CalculaPorcentagem(Convert.ToDouble(vBCST), Convert.ToDouble(cadastro.Produtos.GrupoFiscal.PFCP)), True, 2)
                    End If


                End With
            Catch ex As Exception
                Throw ex
            End Try
        End Sub
        ''' <summary>
        ''' CST 10 fills both the item's own ICMS and the ST group; unlike Icms30Calculo, the ST
        ''' base reduction is subtracted directly and is not reported as vICMSDeson.
        ''' </summary>
        Private Sub Icms10Calculo(item As ProdutoNFe)
            Try
                Dim vBCST As Decimal = utilitarios.FormataMoedaBrasil(utilitarios.CalculaPorcentagem(Convert.ToDouble(_bcIcms), cadastro.Produtos.GrupoFiscal.Icms10_pMVAST), True, 2)
                vBCST = utilitarios.FormataMoedaBrasil(vBCST + _bcIcms, True, 2)
                ' Example: base 100.00 at 40 percent MVA gives 140.00, and a pRedBCST of 0 keeps
                ' vBCST at 140.00.
                vBCST = utilitarios.FormataMoedaBrasil(Convert.ToDouble(vBCST) - utilitarios.CalculaPorcentagem(Convert.ToDouble(vBCST), cadastro.Produtos.GrupoFiscal.Icms10_pRedBCST), True, 2)

                With item.ICMS
                    .CST = CSTIcms.cst10

                    .orig = Mid(cadastro.Produtos.DadosFiscal.OrigemMercadoria, 1, 1)
                    ' modBC is fixed to dbiPauta regardless of product settings, and own ICMS uses
                    ' the unreduced _bcIcms.
                    .modBC = DeterminacaoBaseIcms.dbiPauta
                    .vBC = _bcIcms
                    .pICMS = cadastro.Produtos.GrupoFiscal.Icms10_pICMS
                    .vICMS = utilitarios.FormataMoedaBrasil(utilitarios.CalculaPorcentagem(Convert.ToDouble(_bcIcms), cadastro.Produtos.GrupoFiscal.Icms10_pICMS), True, 2)
                    ' FCP here uses the unreduced _bcIcms, since this CST has no own-base
                    ' reduction.
                    If cadastro.Produtos.GrupoFiscal.PFCP > 0 Then
                        .vBCFCP = _bcIcms
                        .pFCP = cadastro.Produtos.GrupoFiscal.PFCP
                        .vFCP = utilitarios.FormataMoedaBrasil(utilitarios.CalculaPorcentagem(Convert.ToDouble(_bcIcms), Convert.ToDouble(cadastro.Produtos.GrupoFiscal.PFCP)), True, 2)
                    End If

                    .modBCST = DeterminacaoBaseIcmsST.dbisMargemValorAgregado
                    .pMVAST = cadastro.Produtos.GrupoFiscal.Icms10_pMVAST
                    .pRedBCST = cadastro.Produtos.GrupoFiscal.Icms10_pRedBCST
                    .vBCST = vBCST
                    .pICMSST = cadastro.Produtos.GrupoFiscal.Icms10_pICMSST
                    ' vICMSST is pICMSST of the reduced vBCST, so 140.00 at 18 percent gives
                    ' 25.20, while own ICMS at 12 percent of 100.00 is 12.00.
                    .vICMSST = utilitarios.FormataMoedaBrasil(utilitarios.CalculaPorcentagem(Convert.ToDouble(vBCST), cadastro.Produtos.GrupoFiscal.Icms10_pICMSST), True, 2)
                End With
            Catch ex As Exception
                Throw ex
            End Try
        End Sub
        ''' <summary>
        ''' CST 60 sets the code and origin and forces vBC to zero; no rate or tax amount is filled.
        ''' </summary>
        Private Sub Icms60Calculo(item As ProdutoNFe)
            Try
                With item.ICMS
                    .CST = CSTIcms.cst60
                    .orig = Mid(cadastro.Produtos.DadosFiscal.OrigemMercadoria, 1, 1)
                    .vBC = 0
                End With
            Catch ex As Exception
                Throw ex
            End Try
        End Sub
        ''' <summary>
        ''' CST 40, 41 or 50 comes from the ICMS group, and a group outside those three leaves CST
        ''' unchanged while the motive and amount are still set.
        ''' </summary>
        Private Sub Icms40a50Calculo(item As ProdutoNFe)
            Try
                With item.ICMS
                    Select Case cadastro.Produtos.GrupoFiscal.GrupoIcms
                        Case GwCadastro.GrupoIcmsEnum._40_Isenta
                            .CST = CSTIcms.cst40
                        Case GwCadastro.GrupoIcmsEnum._41_Não_tributada
                            .CST = CSTIcms.cst41
                        Case GwCadastro.GrupoIcmsEnum._50_Suspensão
                            .CST = CSTIcms.cst50
                    End Select
                    .orig = Mid(cadastro.Produtos.DadosFiscal.OrigemMercadoria, 1, 1)
                    ' The motive text is split at "=" and only the part before it is matched, so a
                    ' setting such as "09=..." maps to the "other" motive; the text is read from
                    ' the Icms20MotDesICMS setting even for these CSTs.
                    Dim motivo As String() = Split(cadastro.Produtos.GrupoFiscal.Icms20MotDesICMS, "=")
                    If motivo.Length > 0 Then
                        Select Case motivo(0)
                            Case "01"
                                .motDesICMS = MotivoDesoneracaoICMS.TaxisMotDesICMS
                            Case "03"
                                .motDesICMS = MotivoDesoneracaoICMS.TransporteMotDesICMS
                            Case "04"
                                .motDesICMS = MotivoDesoneracaoICMS.ProdutorAgropecuarioMotDesICMS
                            Case "05"
                                .motDesICMS = MotivoDesoneracaoICMS.FrotistaLocadoraMotDesICMS
                            Case "06"
                                .motDesICMS = MotivoDesoneracaoICMS.DeficienciaVisualMotDesICMS
                            Case "07"
                                .motDesICMS = MotivoDesoneracaoICMS.ProdutoFarmaciaMotDesICMS
                            Case "08"
                                .motDesICMS = MotivoDesoneracaoICMS.OrgaoFomentoMotDesICMS
                            Case "09"
                                .motDesICMS = MotivoDesoneracaoICMS.OutrosmotDesICMS
                            Case "10"
                                .motDesICMS = MotivoDesoneracaoICMS.ZonaFrancaMotDesICMS
                            Case "11"
                                .motDesICMS = MotivoDesoneracaoICMS.ComercializacaoConsumidorFinalMotDesICMS
                            Case "16"
                                .motDesICMS = MotivoDesoneracaoICMS.SUFRAMADesICMS
                            Case "90"
                                .motDesICMS = MotivoDesoneracaoICMS.OrgaoDeomentoMotDesICMS
                            ' Any code not listed, such as "02", throws and stops the item, and
                            ' the message names CST 41 whatever the actual CST is.
                            Case Else
                                Throw New Exception("Motivo desoneração inválido icms 41.")
                        End Select
                    Else
                        Throw New Exception("Motivo desoneração inválido icms 41.")
                    End If
                    ' The whole _bcIcms is reported as the desonerated amount, with no rate
                    ' applied.
                    .vICMSDeson = _bcIcms

                End With
            Catch ex As Exception
                Throw ex
            End Try
        End Sub
        ''' <summary>
        ''' CST 20 reduces the base by pRedBC, charges ICMS on what remains and reports the removed
        ''' part of the base as vICMSDeson.
        ''' </summary>
        Private Sub Icms20Calculo(item As ProdutoNFe)
            Try
                Dim vICMS As Decimal = utilitarios.FormataMoedaBrasil(utilitarios.CalculaPorcentagem(Convert.ToDouble(_bcIcms), cadastro.Produtos.GrupoFiscal.Icms20_pICMS), True, 2)
                ' The pRedBC share of the base is both vICMSDeson and the amount removed from vBC:
                ' 1000.00 at 30 percent gives 300.00 and a vBC of 700.00.
                Dim vICMSDeson As Decimal = utilitarios.FormataMoedaBrasil(utilitarios.CalculaPorcentagem(Convert.ToDouble(_bcIcms), cadastro.Produtos.GrupoFiscal.Icms20_pRedBC), True, 2)
                Dim vBC As Decimal = utilitarios.FormataMoedaBrasil(_bcIcms - vICMSDeson, True, 2)

                With item.ICMS
                    .CST = CSTIcms.cst20
                    .orig = Mid(cadastro.Produtos.DadosFiscal.OrigemMercadoria, 1, 1)
                    .pRedBC = cadastro.Produtos.GrupoFiscal.Icms20_pRedBC
                    .pICMS = cadastro.Produtos.GrupoFiscal.Icms20_pICMS
                    ' Tax comes from the reduced vBC, so 18 percent of 700.00 gives 126.00.
                    .vICMS = utilitarios.FormataMoedaBrasil(utilitarios.CalculaPorcentagem(Convert.ToDouble(vBC), cadastro.Produtos.GrupoFiscal.Icms20_pICMS), True, 2)
                    .vBC = vBC
                    ' modBC and the desoneration motive are fixed values and do not come from the
                    ' product's settings.
                    .modBC = DeterminacaoBaseIcms.dbiPauta
                    .motDesICMS = MotivoDesoneracaoICMS.OutrosmotDesICMS
                    .vICMSDeson = vICMSDeson
                    ' FCP uses the reduced vBC, like the ICMS amount itself.
                    If cadastro.Produtos.GrupoFiscal.PFCP > 0 Then
                        .vBCFCP = vBC
                        .pFCP = cadastro.Produtos.GrupoFiscal.PFCP
                        .vFCP = utilitarios.FormataMoedaBrasil(utilitarios.CalculaPorcentagem(Convert.ToDouble(vBC), Convert.ToDouble(cadastro.Produtos.GrupoFiscal.PFCP)), True, 2)
                    End If
                End With
            Catch ex As Exception
                Throw ex
            End Try
        End Sub
        ''' <summary>
        ''' CST 90 copies the base unchanged and forces vICMS to zero; no rate is written.
        ''' </summary>
        Private Sub Icms90Calculo(item As ProdutoNFe)
            Try
                With item.ICMS
                    .CST = CSTIcms.cst90
                    .orig = Mid(cadastro.Produtos.DadosFiscal.OrigemMercadoria, 1, 1)
                    .vICMS = 0
                    .vBC = _bcIcms
                End With
            Catch ex As Exception
                Throw ex
            End Try
        End Sub
        Private Sub Icms00Calculo(item As ProdutoNFe)
            Try
                With item.ICMS
                    .CST = CSTIcms.cst00
                    ' modBC takes the first character of Icms00ModuloBc when that setting has
                    ' text, and dbiNenhum otherwise.
                    If cadastro.Produtos.GrupoFiscal.Icms00ModuloBc <> "" Then
                        .modBC = Mid(cadastro.Produtos.GrupoFiscal.Icms00ModuloBc, 1, 1)
                    Else
                        .modBC = DeterminacaoBaseIcms.dbiNenhum
                    End If

                    .orig = Mid(cadastro.Produtos.DadosFiscal.OrigemMercadoria, 1, 1)
                    .pICMS = cadastro.Produtos.GrupoFiscal.Icms00PICMS
                    .vBC = _bcIcms
                    ' vICMS is pICMS of the full base with no reduction: 1000.00 at 18 percent
                    ' gives 180.00.
                    .vICMS = utilitarios.FormataMoedaBrasil(utilitarios.CalculaPorcentagem(Convert.ToDouble(_bcIcms), cadastro.Produtos.GrupoFiscal.Icms00PICMS), True, 2)
                    ' With a positive PFCP, only pFCP and vFCP are set, with FCP charged on the
                    ' full base.
                    If cadastro.Produtos.GrupoFiscal.PFCP > 0 Then
                        .pFCP = cadastro.Produtos.GrupoFiscal.PFCP
                        .vFCP = utilitarios.FormataMoedaBrasil(utilitarios.CalculaPorcentagem(Convert.ToDouble(_bcIcms), Convert.ToDouble(cadastro.Produtos.GrupoFiscal.PFCP)), True, 2)
                    End If
                    ' The copy comes after vICMS is set, so _icmsDebito holds this item's rounded
                    ' ICMS; in this file only the CST 00 path writes it.
                    _icmsDebito = .vICMS
                End With
            Catch ex As Exception
                Throw ex
            End Try
        End Sub
        ''' <summary>
        ''' Chooses PIS handling from the product's PIS group, and only groups 01 and 02 lead to any
        ''' calculated amount.
        ''' </summary>
        Private Sub ObterPis(item As ProdutoNFe)
            Try
                Select Case cadastro.Produtos.GrupoFiscal.GrupoPis
                    Case GwCadastro.GrupoPisCofinsEnum._01_Operação_Tributável_base_de_cálculo_valor_da_operação_alíquota_normal_cumulativo_não_cumulativo, GwCadastro.GrupoPisCofinsEnum._02_Operação_Tributável_base_de_cálculo_valor_da_operação_alíquota_diferenciada
                        ' The CST is set here because Pis01_02Calculo fills only the rate, base
                        ' and value.
                        If cadastro.Produtos.GrupoFiscal.GrupoPis = GwCadastro.GrupoPisCofinsEnum._01_Operação_Tributável_base_de_cálculo_valor_da_operação_alíquota_normal_cumulativo_não_cumulativo Then
                            item.PIS.CST = CSTPIS.pis01
                        Else
                            item.PIS.CST = CSTPIS.pis02
                        End If
                        Pis01_02Calculo(item)
                    ' Groups 03 and those listed in the next two cases are accepted but set
                    ' nothing, so item.PIS keeps whatever it already held.
                    Case GwCadastro.GrupoPisCofinsEnum._03_Operação_Tributável_base_de_cálculo_quantidade_vendida_x_alíquota_por_unidade_de_produto
                    Case GwCadastro.GrupoPisCofinsEnum._04_Operação_Tributável_tributação_monofásica_alíquota_zero, GwCadastro.GrupoPisCofinsEnum._06_Operação_Tributável_alíquota_zero, GwCadastro.GrupoPisCofinsEnum._07_Operação_Isenta_da_Contribuição, GwCadastro.GrupoPisCofinsEnum._08_Operação_Sem_Incidência_da_Contribuição, GwCadastro.GrupoPisCofinsEnum._09_Operação_com_Suspensão_da_Contribuição
                    Case GwCadastro.GrupoPisCofinsEnum._49_Outras_Operações_de_Saída, GwCadastro.GrupoPisCofinsEnum._50_Operação_com_Direito_a_Crédito_Vinculada_Exclusivamente_a_Receita_Tributada_no_Mercado_Interno, GwCadastro.GrupoPisCofinsEnum._51_Operação_com_Direito_a_Crédito_Vinculada_Exclusivamente_a_Receita_Não_Tributada_no_Mercado_Interno, GwCadastro.GrupoPisCofinsEnum._52_Operação_com_Direito_a_Crédito_Vinculada_Exclusivamente_a_Receita_de_Exportação, GwCadastro.GrupoPisCofinsEnum._53_Operação_com_Direito_a_Crédito_Vinculada_a_Receitas_Tributadas_e_Não_Tributadas_no_Mercado_Interno, GwCadastro.GrupoPisCofinsEnum._54_Operação_com_Direito_a_Crédito_Vinculada_a_Receitas_Tributadas_no_Mercado_Interno_e_de_Exportação, GwCadastro.GrupoPisCofinsEnum._55_Operação_com_Direito_a_Crédito_Vinculada_a_Receitas_Não_Tributadas_no_Mercado_Interno_e_de_Exportação, GwCadastro.GrupoPisCofinsEnum._56_Operação_com_Direito_a_Crédito_Vinculada_a_Receitas_Tributadas_e_Não_Tributadas_no_Mercado_Interno_e_de_Exportação, GwCadastro.GrupoPisCofinsEnum._60_Crédito_Presumido_Operação_de_Aquisição_Vinculada_Exclusivamente_a_Receita_Tributada_no_Mercado_Interno, GwCadastro.GrupoPisCofinsEnum._61_Crédito_Presumido_Operação_de_Aquisição_Vinculada_Exclusivamente_a_Receita_Não_Tributada_no_Mercado_Interno, GwCadastro.GrupoPisCofinsEnum._62_Crédito_Presumido_Operação_de_Aquisição_Vinculada_Exclusivamente_a_Receita_de_Exportação, GwCadastro.GrupoPisCofinsEnum._63_Crédito_Presumido_Operação_de_Aquisição_Vinculada_a_Receitas_Tributadas_e_Não_Tributadas_no_Mercado_Interno, GwCadastro.GrupoPisCofinsEnum._64_Crédito_Presumido_Operação_de_Aquisição_Vinculada_a_Receitas_Tributadas_no_Mercado_Interno_e_de_Exportação, GwCadastro.GrupoPisCofinsEnum._65_Crédito_Presumido_Operação_de_Aquisição_Vinculada_a_Receitas_Não_Tributadas_no_Mercado_Interno_e_de_Exportação, GwCadastro.GrupoPisCofinsEnum._66_Crédito_Presumido_Operação_de_Aquisição_Vinculada_a_Receitas_Tributadas_e_Não_Tributadas_no_Mercado_Interno_e_de_Exportação, GwCadastro.GrupoPisCofinsEnum._67_Crédito_Presumido_Outras_Operações, GwCadastro.GrupoPisCofinsEnum._70_Operação_de_Aquisição_sem_Direito_a_Crédito, GwCadastro.GrupoPisCofinsEnum._71_Operação_de_Aquisição_com_Isenção, GwCadastro.GrupoPisCofinsEnum._72_Operação_de_Aquisição_com_Suspensão, GwCadastro.GrupoPisCofinsEnum._73_Operação_de_Aquisição_a_Alíquota_Zero, GwCadastro.GrupoPisCofinsEnum._74_Operação_de_Aquisição_sem_Incidência_da_Contribuição, GwCadastro.GrupoPisCofinsEnum._75_Operação_de_Aquisição_por_Substituição_Tributária, GwCadastro.GrupoPisCofinsEnum._98_Outras_Operações_de_Entrada, GwCadastro.GrupoPisCofinsEnum._99_Outras_Operações
                    ' Any group not listed stops the item with an exception that carries the
                    ' group's text.
                    Case Else
                        Throw New Exception("Grupo pis não homologado: " & cadastro.Produtos.GrupoFiscal.GrupoPisTexto)
                End Select

            Catch ex As Exception
                Throw ex
            End Try
        End Sub
        ''' <summary>
        ''' Computes PIS for CST 01 and 02 as a plain percentage of the shared _bcPIS base.
        ''' </summary>
        Private Sub Pis01_02Calculo(item As ProdutoNFe)
            Try
                With item.PIS

                    .pPIS = cadastro.Produtos.GrupoFiscal.Pis_pPIS
                    .vBC = utilitarios.FormataMoedaBrasil(_bcPIS, True, 2)
                    ' The percentage is taken from the already rounded base so that vPIS matches
                    ' the reported vBC; for example, 123.456 rounds to 123.46, and 1.65 percent of
                    ' that gives 2.04.
                    .vPIS = utilitarios.FormataMoedaBrasil(utilitarios.CalculaPorcentagem(utilitarios.FormataMoedaBrasil(_bcPIS, True, 2), cadastro.Produtos.GrupoFiscal.Pis_pPIS), True, 2)
                End With
            Catch ex As Exception
                Throw ex
            End Try
        End Sub

    End Class

End Namespace
