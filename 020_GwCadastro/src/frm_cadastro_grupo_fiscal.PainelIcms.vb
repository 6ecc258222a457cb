' Picks which ICMS situation sub-form fills pnlIcms, driven only by the text of cmbGrupoIcms and
' the value of rdoGrpNfeSat. Control runs from the combo text into one Select Case branch. That
' branch creates the sub-form field if it is Nothing, hosts the shared base-calculation form
' inside it where the sub-form has a slot for it, hosts the sub-form in pnlIcms, and then sets
' layout item visibility. The base-calculation instance kept here is the same field whose
' checkboxes Gravar copies onto GrupoFiscal. The layout follows the radio or the combo only when
' this method runs again.
Option Compare Text
Imports GwEnum
Imports CytaRio
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports GwLicenca
Imports System.Net.Http.Headers
Imports GwUtil
Partial Public Class frm_cadastro_grupo_fiscal
    Inherits DevExpress.XtraEditors.XtraForm
#Region "IcmsPanel"
    ''' <summary>
    ''' Puts the sub-form for the selected ICMS tax situation into pnlIcms, then shows or hides its
    ''' layout items according to rdoGrpNfeSat. Each sub-form is created only on first use and then
    ''' kept in a field. Its typed values and item visibility therefore carry over when the user
    ''' switches to another situation and back. That is why the branches below set every item they
    ''' manage in both directions.
    ''' </summary>
    Public Sub CarregaPainelIcms()
        ' Everything below shares this one Try. An exception in a CarregaPainel call or in a
        ' layout item access ends the method at once, so the rest of the chosen branch and the
        ' final AtribuiControlesGernericosIcms call are both skipped.
        Try
            ' Starts as 0 x 0 and is only used in the situation 20 branch.
            Dim TamanhoTXT As New Size
            ' One base-calculation form is shared by every situation. The same instance is passed
            ' to whichever sub-form's panel is loaded, so values entered in it survive a change of
            ' situation.
            If IsNothing(form_cadastro_grupo_fiscal_base_calculo) Then form_cadastro_grupo_fiscal_base_calculo = New frm_cadastro_grupo_fiscal_base_calculo
            ' Matching is on the full display text of the combo item, code and description
            ' together. Option Compare Text makes these comparisons case-insensitive, but any
            ' other difference in the text (spacing, accents, punctuation) means no case matches.
            ' In that case no sub-form is created or loaded, pnlIcms is not touched here, and
            ' execution falls through to AtribuiControlesGernericosIcms.
            Select Case cmbGrupoIcms.Text
                ' Worked case: with the combo at "00=Tributada integralmente" and the radio True,
                ' five of the seven managed items end shown (both CFOPs, operation nature, base
                ' panel, NF-e message) and two end hidden. With the radio False all seven are
                ' hidden, so the sub-form is hosted but none of these items is on screen.
                Case "00=Tributada integralmente"
                    If IsNothing(form_cadastro_grupo_fiscal_Icms_00) Then

                        form_cadastro_grupo_fiscal_Icms_00 = New frm_cadastro_grupo_fiscal_Icms_00
                    End If
                    ' Every branch that uses the base-calculation form calls CarregaPainel in this
                    ' order: first the sub-form's own panel, then pnlIcms.
                    CarregaPainel(form_cadastro_grupo_fiscal_Icms_00.pnlBaseDeCalculo, form_cadastro_grupo_fiscal_base_calculo)
                    ' This call comes after the base-calculation hosting, so the 00 sub-form
                    ' arrives in pnlIcms already holding the shared base-calculation form. The
                    ' visibility lines below then act on a sub-form that is already hosted.
                    CarregaPainel(pnlIcms, form_cadastro_grupo_fiscal_Icms_00)
                    ' EditValue is an Object, and comparing it to True is done late-bound. A
                    ' Nothing value compares as False, so an unset radio group takes the Else
                    ' branch and hides the fields.
                    If rdoGrpNfeSat.EditValue = True Then


                        ' Gravar saves rdoGrpNfeSat True as TipoDocumentoFiscal.NFCE, taking both
                        ' states from the first licensed client. So in NFC-e mode this branch
                        ' shows the CFOP, nature and message items. In NF-e mode, where Gravar
                        ' reads the two state combos instead, it hides them.
                        ' LayoutVisibility.Always and Never are fixed states that do not depend on
                        ' whether the layout is being customized.
                        form_cadastro_grupo_fiscal_Icms_00.lciCfopDentroDoEstado.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        form_cadastro_grupo_fiscal_Icms_00.lcicfopForaDoEstado.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        form_cadastro_grupo_fiscal_Icms_00.lciNaturezaOperacao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        form_cadastro_grupo_fiscal_Icms_00.lciPnlBaseDeCalculo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        form_cadastro_grupo_fiscal_Icms_00.lciMensagemNfe.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

                        ' The rate and poverty-fund items are hidden in both branches, so this
                        ' method never shows them for situation 00.
                        form_cadastro_grupo_fiscal_Icms_00.lciAliquotaImposto.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_00.lciFundoDeCombatePobreza.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never


                    Else


                        ' This branch hides every item the True branch manages, including the ones
                        ' it shows. Toggling the radio and running this method again fully
                        ' reverses the layout for this sub-form.
                        form_cadastro_grupo_fiscal_Icms_00.lciCfopDentroDoEstado.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_00.lcicfopForaDoEstado.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_00.lciNaturezaOperacao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_00.lciPnlBaseDeCalculo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_00.lciMensagemNfe.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_00.lciAliquotaImposto.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        ' Layout items of the 00 sub-form that neither branch names keep whatever
                        ' Visibility they had when the sub-form was built, or whatever code
                        ' outside this method last gave them.
                        form_cadastro_grupo_fiscal_Icms_00.lciFundoDeCombatePobreza.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

                    End If
                ' Situation 10 gets the base-calculation form but no visibility handling here. The
                ' radio value has no effect on this sub-form's layout in this method.
                Case "10=Tributada e com cobrança do ICMS por substituição tributária"
                    If IsNothing(form_cadastro_grupo_fiscal_Icms_10) Then
                        ' Situation 10 is built and hosted the same way as 00. Nothing after its
                        ' two CarregaPainel calls touches its layout items, so they keep the state
                        ' they had when the sub-form was first created or last changed elsewhere.
                        form_cadastro_grupo_fiscal_Icms_10 = New frm_cadastro_grupo_fiscal_Icms_10
                    End If
                    CarregaPainel(form_cadastro_grupo_fiscal_Icms_10.pnlBaseDeCalculo, form_cadastro_grupo_fiscal_base_calculo)
                    ' Gravar stores four situation-10 values, read from txtAliquotaImposto,
                    ' txtvalorAdicionadoIcms, txtPercentualReducaoBaseCalculoSt and
                    ' txtAliquotaImpostoIcms on this form. Which values get saved is decided by
                    ' the combo text there, not by anything shown or hidden in this sub-form.
                    CarregaPainel(pnlIcms, form_cadastro_grupo_fiscal_Icms_10)


                Case "20=Com redução de base de cálculo"
                    If IsNothing(form_cadastro_grupo_fiscal_Icms_20) Then
                        form_cadastro_grupo_fiscal_Icms_20 = New frm_cadastro_grupo_fiscal_Icms_20
                    End If
                    ' Situations 00, 10 and 20 host the base-calculation form in pnlBaseDeCalculo.
                    ' Situations 30, 51, 70, 101 and 102 use pnlBaseCalculo, and the sub-form
                    ' shared by 201, 202 and 203 uses pnlBaseCalulo.
                    CarregaPainel(form_cadastro_grupo_fiscal_Icms_20.pnlBaseDeCalculo, form_cadastro_grupo_fiscal_base_calculo)
                    CarregaPainel(pnlIcms, form_cadastro_grupo_fiscal_Icms_20)
                    ' For situation 20, Gravar reads txtAliquotaImposto,
                    ' txtPercentualReducaoBaseCalculo and cmbMotivoDezoneracao whatever the layout
                    ' shows. The radio here only changes which items of the 20 sub-form are on
                    ' screen.
                    If rdoGrpNfeSat.EditValue = True Then


                        ' When the radio value is True, the CFOP, operation nature, mandatory
                        ' message and base-calculation panel items are shown. The rate, base
                        ' reduction and poverty-fund items are hidden.
                        form_cadastro_grupo_fiscal_Icms_20.lciCfopDentroEstado.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        form_cadastro_grupo_fiscal_Icms_20.lciCfopForaEstado.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        form_cadastro_grupo_fiscal_Icms_20.lciNaturezaOperacao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        form_cadastro_grupo_fiscal_Icms_20.lciMensagemObrigatoria.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        form_cadastro_grupo_fiscal_Icms_20.lciPnlBaseDeCalculo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        form_cadastro_grupo_fiscal_Icms_20.lciAliquotaImposto.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_20.lciReducaoBaseCalculo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_20.lciFundoCombatePobreza.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_20.lciMotivoDesoneracao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never


                        ' This Always comes after the Never set for the same item just above, and
                        ' the later assignment wins. In the True branch the exemption-reason item
                        ' therefore ends up shown, while the rate, base-reduction and poverty-fund
                        ' items stay hidden. Net result: six items shown and three hidden.
                        form_cadastro_grupo_fiscal_Icms_20.lciMotivoDesoneracao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        ' Only Width is set and Height stays 0, so the size is 200 x 0. The same
                        ' size is applied as the maximum control size of both the rate item and
                        ' the exemption-reason item.
                        TamanhoTXT.Width = 200
                        form_cadastro_grupo_fiscal_Icms_20.lciAliquotaImposto.ControlMaxSize = TamanhoTXT
                        ' Neither cap is reset in the Else branch or anywhere else in this method.
                        ' Once the True branch has run, this method leaves the 200-wide limit on
                        ' this cached sub-form, even after the radio turns False and back.
                        form_cadastro_grupo_fiscal_Icms_20.lciMotivoDesoneracao.ControlMaxSize = TamanhoTXT


                    Else


                        ' All items managed by the True branch are hidden here.
                        form_cadastro_grupo_fiscal_Icms_20.lciCfopDentroEstado.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_20.lciCfopForaEstado.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_20.lciNaturezaOperacao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_20.lciMensagemObrigatoria.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_20.lciPnlBaseDeCalculo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_20.lciAliquotaImposto.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_20.lciReducaoBaseCalculo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_20.lciFundoCombatePobreza.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_20.lciMotivoDesoneracao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_20.lciMotivoDesoneracao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

                    End If
                ' Situation 30 hosts the base-calculation form in pnlBaseCalculo, not
                ' pnlBaseDeCalculo.
                Case "30=Isenta ou não tributada e com cobrança do ICMS por substituição tributária"
                    If IsNothing(form_cadastro_grupo_fiscal_Icms_30) Then
                        form_cadastro_grupo_fiscal_Icms_30 = New frm_cadastro_grupo_fiscal_Icms_30
                    End If
                    CarregaPainel(form_cadastro_grupo_fiscal_Icms_30.pnlBaseCalculo, form_cadastro_grupo_fiscal_base_calculo)
                    CarregaPainel(pnlIcms, form_cadastro_grupo_fiscal_Icms_30)



                    ' Worked case for 30: with the radio True, four of the nine managed items end
                    ' shown (both CFOPs, operation nature, base panel) and five end hidden. With
                    ' False all nine are hidden. Gravar stores three ST values for 30, from
                    ' txtAliquotaImpostoIcms, txtvalorAdicionadoIcms and
                    ' txtPercentualReducaoBaseCalculoSt, whatever these items show.
                    If rdoGrpNfeSat.EditValue = True Then


                        form_cadastro_grupo_fiscal_Icms_30.lciCfopDentro.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        form_cadastro_grupo_fiscal_Icms_30.lciCfopFora.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        form_cadastro_grupo_fiscal_Icms_30.lciNaturezaOperacao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        form_cadastro_grupo_fiscal_Icms_30.lciPnlBaseCalculo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        ' The exemption reason, poverty fund and the three ST items below are
                        ' hidden in both branches. Only the CFOP, nature and base-panel items
                        ' follow the radio value.
                        form_cadastro_grupo_fiscal_Icms_30.lciMotivoDesoneracao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_30.lciFundoCombatePobreza.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

                        form_cadastro_grupo_fiscal_Icms_30.lciValorAdicionadoIcmsSt.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_30.lciPercentualBaseCalculoSt.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_30.lciAliquotaImpostoIcmsSt.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never


                    Else


                        form_cadastro_grupo_fiscal_Icms_30.lciCfopDentro.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_30.lciCfopFora.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_30.lciNaturezaOperacao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_30.lciPnlBaseCalculo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_30.lciMotivoDesoneracao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_30.lciFundoCombatePobreza.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never


                        form_cadastro_grupo_fiscal_Icms_30.lciValorAdicionadoIcmsSt.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_30.lciPercentualBaseCalculoSt.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_30.lciAliquotaImpostoIcmsSt.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never


                    End If

                ' Codes 40, 41 and 50 share one sub-form instance, so the layout set for one of
                ' them carries over to the others. No base-calculation form is hosted for these
                ' codes.
                Case "40=Isenta", "41=Não tributada", "50=Suspensão"
                    If IsNothing(form_cadastro_grupo_fiscal_Icms_40_41_50) Then
                        form_cadastro_grupo_fiscal_Icms_40_41_50 = New frm_cadastro_grupo_fiscal_Icms_40_41_50
                    End If
                    ' Gravar also treats 40, 41 and 50 as a single case and stores only
                    ' Icms40_motDesICMS, taken from cmbMotivoDezoneracao, for all three.
                    CarregaPainel(pnlIcms, form_cadastro_grupo_fiscal_Icms_40_41_50)

                    ' The True branch shows the CFOP, mandatory message and operation nature
                    ' items. There is no base-calculation panel to toggle for these codes.
                    If rdoGrpNfeSat.EditValue = True Then

                        ' The four items switched here are the same four that 300 and 400 switch.
                        ' Unlike 60, 90 and 500, this branch manages no poverty-fund item, so that
                        ' item keeps its current state on this sub-form.
                        form_cadastro_grupo_fiscal_Icms_40_41_50.lciCfopDentro.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        form_cadastro_grupo_fiscal_Icms_40_41_50.lciCfopFora.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        form_cadastro_grupo_fiscal_Icms_40_41_50.lciMensagemObrigatoria.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        form_cadastro_grupo_fiscal_Icms_40_41_50.lciNaturezaOpercao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

                    Else

                        form_cadastro_grupo_fiscal_Icms_40_41_50.lciCfopDentro.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_40_41_50.lciCfopFora.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_40_41_50.lciMensagemObrigatoria.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_40_41_50.lciNaturezaOpercao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

                    End If


                ' Situation 51 hosts the base-calculation form and follows the radio value for
                ' CFOP, NF-e message, nature and base panel.
                Case "51=Diferimento"
                    If IsNothing(form_cadastro_grupo_fiscal_Icms_51) Then
                        form_cadastro_grupo_fiscal_Icms_51 = New frm_cadastro_grupo_fiscal_Icms_51
                    End If
                    CarregaPainel(form_cadastro_grupo_fiscal_Icms_51.pnlBaseCalculo, form_cadastro_grupo_fiscal_base_calculo)
                    CarregaPainel(pnlIcms, form_cadastro_grupo_fiscal_Icms_51)
                    ' Gravar stores three situation-51 values, Icms51_pICMS, Icms51_pRedBC and
                    ' Icms51_pDif, from this form's text fields, whatever this layout shows.
                    If rdoGrpNfeSat.EditValue = True Then
                        form_cadastro_grupo_fiscal_Icms_51.lciCfopDentro.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        form_cadastro_grupo_fiscal_Icms_51.lciCfopFora.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        form_cadastro_grupo_fiscal_Icms_51.lciMensagemNfe.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        form_cadastro_grupo_fiscal_Icms_51.lciNaturezaOperacao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        form_cadastro_grupo_fiscal_Icms_51.lciPnlBaseCalculo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        form_cadastro_grupo_fiscal_Icms_51.lciReducaoBaseCalculo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        ' The rate, poverty-fund and deferral percentage items are hidden in both
                        ' branches.
                        form_cadastro_grupo_fiscal_Icms_51.lciAliquotaImposto.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_51.lcifundoCombatePobreza.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_51.lciPercentualDiferimento.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        ' This Never follows the Always set for the same item a few lines up, so
                        ' the reduction item finishes hidden in the True branch as well. Net
                        ' result for 51 with the radio True: five items shown (both CFOPs, NF-e
                        ' message, nature, base panel) and four hidden.
                        form_cadastro_grupo_fiscal_Icms_51.lciReducaoBaseCalculo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

                    Else

                        form_cadastro_grupo_fiscal_Icms_51.lciCfopDentro.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_51.lciCfopFora.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_51.lciMensagemNfe.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_51.lciNaturezaOperacao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_51.lciPnlBaseCalculo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_51.lciReducaoBaseCalculo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_51.lciAliquotaImposto.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_51.lcifundoCombatePobreza.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_51.lciPercentualDiferimento.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_51.lciReducaoBaseCalculo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

                    End If
                ' Situation 60 hosts no base-calculation form.
                Case "60=ICMS cobrado anteriormente por substituição tributária"
                    If IsNothing(form_cadastro_grupo_fiscal_Icms_60) Then
                        form_cadastro_grupo_fiscal_Icms_60 = New frm_cadastro_grupo_fiscal_Icms_60
                    End If

                    ' Gravar has an empty Case for situation 60, so no situation-specific ICMS
                    ' value is stored for it. Only the shared group data, such as the CFOPs,
                    ' nature and message, is saved.
                    CarregaPainel(pnlIcms, form_cadastro_grupo_fiscal_Icms_60)

                    ' With the radio True, four of the five managed items are shown. With False
                    ' all five are hidden, so the CFOP, message and nature items are the only ones
                    ' the radio actually switches for 60.
                    If rdoGrpNfeSat.EditValue = True Then

                        form_cadastro_grupo_fiscal_Icms_60.lciCfopDentro.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        form_cadastro_grupo_fiscal_Icms_60.lciCfopFora.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        form_cadastro_grupo_fiscal_Icms_60.lciMensagemObrigatoria.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        form_cadastro_grupo_fiscal_Icms_60.lciNaturezaOperacao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        ' The poverty-fund item is hidden in both branches for situation 60.
                        form_cadastro_grupo_fiscal_Icms_60.lciFundoCombatePobreza.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

                    Else

                        form_cadastro_grupo_fiscal_Icms_60.lciCfopDentro.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_60.lciCfopFora.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_60.lciMensagemObrigatoria.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_60.lciNaturezaOperacao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_60.lciFundoCombatePobreza.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never


                    End If
                ' Situation 70 hosts the base-calculation form; lciPnl is the item toggled with
                ' the radio value.
                Case "70=Com redução de base de cálculo e cobrança do ICMS por substituição tributária"
                    If IsNothing(form_cadastro_grupo_fiscal_Icms_70) Then
                        form_cadastro_grupo_fiscal_Icms_70 = New frm_cadastro_grupo_fiscal_Icms_70
                    End If

                    CarregaPainel(form_cadastro_grupo_fiscal_Icms_70.pnlBaseCalculo, form_cadastro_grupo_fiscal_base_calculo)
                    CarregaPainel(pnlIcms, form_cadastro_grupo_fiscal_Icms_70)

                    ' Situation 70 has the largest managed set in this method, thirteen items.
                    ' With the radio True, five are shown (both CFOPs, message, nature and lciPnl)
                    ' and eight are hidden. With False all thirteen are hidden.
                    If rdoGrpNfeSat.EditValue = True Then

                        form_cadastro_grupo_fiscal_Icms_70.lciCfopDentro.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        form_cadastro_grupo_fiscal_Icms_70.lciCfopFora.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        form_cadastro_grupo_fiscal_Icms_70.lciMensagemObrigatoria.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        form_cadastro_grupo_fiscal_Icms_70.lciNaturezaOperacao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        ' Gravar reads six situation-70 values, from txtAliquotaImposto,
                        ' txtPercentualReducaoBaseCalculo, txtvalorAdicionadoIcms,
                        ' txtPercentualReducaoBaseCalculoSt, txtAliquotaImpostoIcms and
                        ' cmbMotivoDezoneracao. It does not look at whether any of these items is
                        ' visible.
                        form_cadastro_grupo_fiscal_Icms_70.lciPnl.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

                        ' The rate, both reduction percentages, exemption reason, both
                        ' poverty-fund items and the ST items are hidden in both branches.
                        form_cadastro_grupo_fiscal_Icms_70.lciAliquotaImposto.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_70.lciPercentualReducaoBaseCalculo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_70.lciPercentualReducaoBaseSt.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_70.lciMotivoDesoneracaoIcms.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_70.lcifundoCombatePobreza.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_70.lciFundoCombatePobresaRetido.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never


                        form_cadastro_grupo_fiscal_Icms_70.lciValorAdicionadoIcmsSt.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_70.lciAliquotaImpostoIcmsSt.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never


                    Else


                        form_cadastro_grupo_fiscal_Icms_70.lciCfopDentro.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_70.lciCfopFora.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_70.lciMensagemObrigatoria.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_70.lciNaturezaOperacao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_70.lciPnl.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_70.lciAliquotaImposto.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_70.lciPercentualReducaoBaseCalculo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_70.lciPercentualReducaoBaseSt.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_70.lciMotivoDesoneracaoIcms.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_70.lcifundoCombatePobreza.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_70.lciFundoCombatePobresaRetido.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_70.lciValorAdicionadoIcmsSt.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_70.lciAliquotaImpostoIcmsSt.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never


                    End If
                ' Situation 90 hosts no base-calculation form.
                Case "90=Outros"
                    If IsNothing(form_cadastro_grupo_fiscal_Icms_90) Then
                        form_cadastro_grupo_fiscal_Icms_90 = New frm_cadastro_grupo_fiscal_Icms_90
                    End If
                    ' For situation 90, Gravar stores only Icms90_pICMS. It takes the value from
                    ' txtAliquotaImposto after PreencheCamposComValoresPadrao has turned empty
                    ' text into 0.
                    CarregaPainel(pnlIcms, form_cadastro_grupo_fiscal_Icms_90)

                    If rdoGrpNfeSat.EditValue = True Then

                        ' With the radio True all five managed items are shown and none is forced
                        ' hidden. With False all five are hidden, so for 90 the radio switches the
                        ' whole managed set.
                        form_cadastro_grupo_fiscal_Icms_90.lciCfopDentro.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        form_cadastro_grupo_fiscal_Icms_90.lciCfopFora.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        form_cadastro_grupo_fiscal_Icms_90.lciMensagemObrigatoria.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        form_cadastro_grupo_fiscal_Icms_90.lciNaturezaOperacao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        ' Unlike situations 00 and 60, the poverty-fund item follows the radio
                        ' value here and is shown in the True branch.
                        form_cadastro_grupo_fiscal_Icms_90.lciFundoCombatePobreza.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

                    Else

                        form_cadastro_grupo_fiscal_Icms_90.lciCfopDentro.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_90.lciCfopFora.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_90.lciMensagemObrigatoria.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_90.lciNaturezaOperacao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_90.lciFundoCombatePobreza.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

                    End If

                ' Situation 101 hosts the base-calculation form but gets no visibility handling.
                ' The radio value has no effect on its layout in this method.
                Case "101=Tributada pelo Simples Nacional com permissão de crédito"
                    If IsNothing(form_cadastro_grupo_fiscal_Icms_101) Then
                        ' Gravar stores one value for 101, CSOSN101_pCredSN, read from
                        ' txtAliquotaImposto.
                        form_cadastro_grupo_fiscal_Icms_101 = New frm_cadastro_grupo_fiscal_Icms_101
                    End If
                    CarregaPainel(form_cadastro_grupo_fiscal_Icms_101.pnlBaseCalculo, form_cadastro_grupo_fiscal_base_calculo)
                    CarregaPainel(pnlIcms, form_cadastro_grupo_fiscal_Icms_101)

                ' Situation 102 hosts the base-calculation form. lciGrpBaseIcms and
                ' lciPnlBaseCalculo both follow the radio value.
                Case "102=Tributada pelo Simples Nacional sem permissão de crédito"
                    ' Gravar has an empty Case for 102, so saving stores no situation-specific
                    ' ICMS value for it, only the shared group fields.
                    If IsNothing(form_cadastro_grupo_fiscal_Icms_102) Then
                        form_cadastro_grupo_fiscal_Icms_102 = New frm_cadastro_grupo_fiscal_Icms_102
                    End If
                    CarregaPainel(form_cadastro_grupo_fiscal_Icms_102.pnlBaseCalculo, form_cadastro_grupo_fiscal_base_calculo)
                    CarregaPainel(pnlIcms, form_cadastro_grupo_fiscal_Icms_102)

                    ' With the radio True all six managed items are shown and none is forced
                    ' hidden. With False all six are hidden. lciGrpBaseIcms is managed in this
                    ' branch and in no other.
                    If rdoGrpNfeSat.EditValue = True Then


                        form_cadastro_grupo_fiscal_Icms_102.lciCfopDentro.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        form_cadastro_grupo_fiscal_Icms_102.lciCfopFora.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        form_cadastro_grupo_fiscal_Icms_102.lciGrpBaseIcms.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        form_cadastro_grupo_fiscal_Icms_102.lciMensagemObrigatoria.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        form_cadastro_grupo_fiscal_Icms_102.lciNaturezaOperacao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        form_cadastro_grupo_fiscal_Icms_102.lciPnlBaseCalculo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

                    Else


                        form_cadastro_grupo_fiscal_Icms_102.lciCfopDentro.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_102.lciCfopFora.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_102.lciGrpBaseIcms.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_102.lciMensagemObrigatoria.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_102.lciNaturezaOperacao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_102.lciPnlBaseCalculo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

                    End If
                ' Situation 103 gets neither the base-calculation form nor any visibility handling
                ' here.
                Case "103=Isenção do ICMS no Simples Nacional para faixa de receita bruta"
                    If IsNothing(form_cadastro_grupo_fiscal_Icms_103) Then
                        ' Gravar has an empty Case for 103 as well, so choosing it stores no
                        ' situation-specific ICMS value.
                        form_cadastro_grupo_fiscal_Icms_103 = New frm_cadastro_grupo_fiscal_Icms_103
                    End If
                    CarregaPainel(pnlIcms, form_cadastro_grupo_fiscal_Icms_103)

                ' Shares its sub-form instance with 202 and 203, and is created here if neither of
                ' those branches ran first.
                Case "201=Tributada pelo Simples Nacional com permissão de crédito e com cobrança do ICMS por Substituição"
                    If IsNothing(form_cadastro_grupo_fiscal_Icms_201_202_203) Then
                        ' Values typed under one of 201, 202 or 203 are still in the shared
                        ' sub-form when the user switches to another of them. Gravar, by contrast,
                        ' keeps the three codes in separate cases. It stores CSOSN201_pCredSN only
                        ' for 201 and writes the ST values to separate CSOSN201, CSOSN202 and
                        ' CSOSN203 properties.
                        form_cadastro_grupo_fiscal_Icms_201_202_203 = New frm_cadastro_grupo_fiscal_Icms_201_202_203
                    End If

                    ' Set before the sub-form is hosted. Both branches below set this item again.
                    form_cadastro_grupo_fiscal_Icms_201_202_203.lciAliquotaCredito.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    CarregaPainel(form_cadastro_grupo_fiscal_Icms_201_202_203.pnlBaseCalulo, form_cadastro_grupo_fiscal_base_calculo)
                    CarregaPainel(pnlIcms, form_cadastro_grupo_fiscal_Icms_201_202_203)
                    If rdoGrpNfeSat.EditValue = True Then
                        form_cadastro_grupo_fiscal_Icms_201_202_203.lciCfopDentro.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        form_cadastro_grupo_fiscal_Icms_201_202_203.lciCfopFora.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        form_cadastro_grupo_fiscal_Icms_201_202_203.lciNaturezaOperacao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        form_cadastro_grupo_fiscal_Icms_201_202_203.lciPnlBaseCalculo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        ' Order matters for the credit-rate item. It is set to Always before
                        ' hosting and then to Never here, so for 201 with the radio True it ends
                        ' hidden, while the 202/203 branch ends the same item shown. Net for 201
                        ' with True: four items shown (both CFOPs, nature, base panel) and five
                        ' hidden.
                        form_cadastro_grupo_fiscal_Icms_201_202_203.lciAliquotaCredito.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_201_202_203.lciAliquotaImpostoIcmsSt.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_201_202_203.lciFundoCombatePobreza.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_201_202_203.lciValorAdicionadoIcms.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_201_202_203.lciPercentualDaReducaoBaseCalculo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    Else
                        form_cadastro_grupo_fiscal_Icms_201_202_203.lciCfopDentro.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_201_202_203.lciCfopFora.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_201_202_203.lciNaturezaOperacao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_201_202_203.lciPnlBaseCalculo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_201_202_203.lciAliquotaCredito.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_201_202_203.lciAliquotaImpostoIcmsSt.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_201_202_203.lciFundoCombatePobreza.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_201_202_203.lciValorAdicionadoIcms.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_201_202_203.lciPercentualDaReducaoBaseCalculo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    End If

                ' 202 and 203 share this branch and the same sub-form instance as 201. Both
                ' branches here set the same list of items as the 201 branch. Switching between
                ' 201 and 202 or 203 therefore leaves no managed item in a state set by the other
                ' code.
                Case "202=Tributada pelo Simples Nacional sem permissão de crédito e com cobrança do ICMS por Substituição Tributária",
                    "203- Isenção do ICMS nos Simples Nacional para faixa de receita bruta e com cobrança do ICMS por Substituição Tributária"
                    ' The 203 entry starts with "203-" rather than "203=". Gravar's Case uses the
                    ' same "203-" text, so a combo item must carry exactly that text for both
                    ' methods to recognise situation 203.
                    If IsNothing(form_cadastro_grupo_fiscal_Icms_201_202_203) Then
                        form_cadastro_grupo_fiscal_Icms_201_202_203 = New frm_cadastro_grupo_fiscal_Icms_201_202_203
                    End If
                    ' Set before the sub-form is hosted. Both branches below set this item again.
                    form_cadastro_grupo_fiscal_Icms_201_202_203.lciAliquotaCredito.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    CarregaPainel(form_cadastro_grupo_fiscal_Icms_201_202_203.pnlBaseCalulo, form_cadastro_grupo_fiscal_base_calculo)
                    CarregaPainel(pnlIcms, form_cadastro_grupo_fiscal_Icms_201_202_203)

                    If rdoGrpNfeSat.EditValue = True Then

                        form_cadastro_grupo_fiscal_Icms_201_202_203.lciCfopDentro.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        form_cadastro_grupo_fiscal_Icms_201_202_203.lciCfopFora.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        form_cadastro_grupo_fiscal_Icms_201_202_203.lciNaturezaOperacao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        form_cadastro_grupo_fiscal_Icms_201_202_203.lciPnlBaseCalculo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        ' For 202 and 203 this Always is the last assignment to the credit-rate
                        ' item. With the radio True, five of the nine items are shown (both CFOPs,
                        ' nature, base panel, credit rate) and four are hidden.
                        form_cadastro_grupo_fiscal_Icms_201_202_203.lciAliquotaCredito.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always


                        form_cadastro_grupo_fiscal_Icms_201_202_203.lciAliquotaImpostoIcmsSt.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_201_202_203.lciFundoCombatePobreza.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_201_202_203.lciValorAdicionadoIcms.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_201_202_203.lciPercentualDaReducaoBaseCalculo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

                    Else
                        form_cadastro_grupo_fiscal_Icms_201_202_203.lciCfopDentro.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_201_202_203.lciCfopFora.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_201_202_203.lciNaturezaOperacao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_201_202_203.lciPnlBaseCalculo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_201_202_203.lciAliquotaCredito.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_201_202_203.lciAliquotaImpostoIcmsSt.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_201_202_203.lciFundoCombatePobreza.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_201_202_203.lciValorAdicionadoIcms.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_201_202_203.lciPercentualDaReducaoBaseCalculo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    End If

                ' Situation 300 hosts no base-calculation form. Its four items follow the radio
                ' value.
                Case "300=Imune"
                    ' Gravar has empty Cases for 300, 400 and 500. For these three codes only the
                    ' shared group fields are saved, and nothing situation-specific.
                    If IsNothing(form_cadastro_grupo_fiscal_Icms_300) Then
                        form_cadastro_grupo_fiscal_Icms_300 = New frm_cadastro_grupo_fiscal_Icms_300
                    End If
                    CarregaPainel(pnlIcms, form_cadastro_grupo_fiscal_Icms_300)

                    ' The four items switched here are the same four managed for 400. With the
                    ' radio True all four are shown, and with False all four are hidden.
                    If rdoGrpNfeSat.EditValue = True Then

                        form_cadastro_grupo_fiscal_Icms_300.lciCfopDentro.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        form_cadastro_grupo_fiscal_Icms_300.lciCfopFora.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        form_cadastro_grupo_fiscal_Icms_300.lciMensagemObrigatoria.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        form_cadastro_grupo_fiscal_Icms_300.lciNaturezaOperacao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

                    Else
                        form_cadastro_grupo_fiscal_Icms_300.lciCfopDentro.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_300.lciCfopFora.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_300.lciMensagemObrigatoria.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_300.lciNaturezaOperacao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

                    End If

                ' Situation 400 hosts no base-calculation form. Its four items follow the radio
                ' value.
                Case "400=Não tributada pelo Simples Nacional"
                    If IsNothing(form_cadastro_grupo_fiscal_Icms_400) Then
                        form_cadastro_grupo_fiscal_Icms_400 = New frm_cadastro_grupo_fiscal_Icms_400
                    End If
                    CarregaPainel(pnlIcms, form_cadastro_grupo_fiscal_Icms_400)

                    If rdoGrpNfeSat.EditValue = True Then

                        form_cadastro_grupo_fiscal_Icms_400.lciCfopDentro.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        form_cadastro_grupo_fiscal_Icms_400.lciCfopFora.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        form_cadastro_grupo_fiscal_Icms_400.lciMensagemObrigatoria.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        form_cadastro_grupo_fiscal_Icms_400.lciNaturezaOperacao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

                    Else

                        form_cadastro_grupo_fiscal_Icms_400.lciCfopDentro.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_400.lciCfopFora.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_400.lciMensagemObrigatoria.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_400.lciNaturezaOperacao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

                    End If
                ' Situation 500 hosts no base-calculation form. The poverty-fund item follows the
                ' radio value together with the CFOP, message and nature items.
                Case "500=ICMS cobrado anteriormente por substituição tributária (substituído) ou por antecipação"
                    If IsNothing(form_cadastro_grupo_fiscal_Icms_500) Then
                        form_cadastro_grupo_fiscal_Icms_500 = New frm_cadastro_grupo_fiscal_Icms_500
                    End If
                    CarregaPainel(pnlIcms, form_cadastro_grupo_fiscal_Icms_500)
                    ' Among the Simples Nacional codes, only 500 and 900 show their poverty-fund
                    ' item in the True branch. 201, 202 and 203 hide it in both branches, and 101,
                    ' 102, 103, 300 and 400 do not touch it.
                    If rdoGrpNfeSat.EditValue = True Then

                        form_cadastro_grupo_fiscal_Icms_500.lciCfopDentro.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        form_cadastro_grupo_fiscal_Icms_500.lciCfopFora.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        form_cadastro_grupo_fiscal_Icms_500.lciFundoCombatePobreza.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        form_cadastro_grupo_fiscal_Icms_500.lciMensagemObrigatoria.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        form_cadastro_grupo_fiscal_Icms_500.lciNaturezaOperacao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

                    Else

                        form_cadastro_grupo_fiscal_Icms_500.lciCfopDentro.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_500.lciCfopFora.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_500.lciFundoCombatePobreza.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_500.lciMensagemObrigatoria.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_500.lciNaturezaOperacao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    End If
                ' Situation 900 hosts no base-calculation form. The poverty-fund item follows the
                ' radio value.
                Case "900=Outros"
                    ' For 900, Gravar stores CSOSN900_pICMS from txtAliquotaImposto and turns
                    ' empty text into 0 inline.
                    If IsNothing(form_cadastro_grupo_fiscal_Icms_900) Then
                        form_cadastro_grupo_fiscal_Icms_900 = New frm_cadastro_grupo_fiscal_Icms_900
                    End If
                    CarregaPainel(pnlIcms, form_cadastro_grupo_fiscal_Icms_900)

                    ' This method recognises 21 code texts in 18 Case clauses, the same 21 that
                    ' Gravar's ICMS Select lists. A new situation therefore needs an entry in both
                    ' methods to be both shown and saved.
                    If rdoGrpNfeSat.EditValue = True Then
                        form_cadastro_grupo_fiscal_Icms_900.lciCfopDentro.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        form_cadastro_grupo_fiscal_Icms_900.lciCfopFora.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        form_cadastro_grupo_fiscal_Icms_900.lciFundoCombatePobreza.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        form_cadastro_grupo_fiscal_Icms_900.lciMensagemObrigatoria.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        form_cadastro_grupo_fiscal_Icms_900.lciNaturezaOperacao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        ' The credit-rate item is hidden in both branches for 900, so this method
                        ' never shows it. Only the other five items follow the radio.
                        form_cadastro_grupo_fiscal_Icms_900.lciAliquotaCredito.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

                    Else
                        form_cadastro_grupo_fiscal_Icms_900.lciCfopDentro.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_900.lciCfopFora.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_900.lciFundoCombatePobreza.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_900.lciMensagemObrigatoria.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_900.lciNaturezaOperacao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        form_cadastro_grupo_fiscal_Icms_900.lciAliquotaCredito.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    End If
            End Select
            ' Runs after every selection, including text that matched no case, and receives the
            ' raw combo text.
            AtribuiControlesGernericosIcms(Me.cmbGrupoIcms.Text)
        Catch ex As Exception
            ' Any exception is logged under the Configuracao module and not rethrown. Visibility
            ' changes made before the failure stay in place, so the panel can be left partly
            ' updated.
            utilitarios.GravaErroGeral(ex, ModuloSistema.Configuracao, True)
        End Try
    End Sub
#End Region
End Class
