' Builds four report screens on the shared report form, each read from the filter controls and
' loaded into grdControlRelatorio: commissions, repiques and delivery fees; grouped cards; table
' transfers; and blocked or unblocked tables and cards. Each method follows the same order: it
' takes the date range, adding the hour fields only when chkHabilitaHora is checked, and sets the
' store id from the first licensed client. It then fills the matching vendasFuncoes.Relatorios
' loader and binds the loader's DataTable to the grid before grouping and fitting columns. The
' commissions report alone builds a master-detail DataSet, in which the "Base" table's setor text
' links each section to its table. Any exception is passed to funcoesLocais.GravaErroGeral, and
' the grid is left as far as the method got.
Imports GwVendas
Imports System.Net.Http

Imports ACBrFramework
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid

Imports GwCadastro
Imports MireVel
Imports MireVel.MireVel
Imports GwContoles
Imports GwDllImpressor
Imports GwDllNFC
Imports GwEnum
Imports GwFiscal.GwFiscal
Imports GwFormControles
Imports GwOffice.EnumGw
Imports GwTef
Imports GwUtil.GwUtil
Imports CytaRio
Imports TorvaBex
Imports GwValetDLL.GwValetDLL
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraPrinting

Partial Public Class frm_relatorio_base
    Inherits DevExpress.XtraEditors.XtraForm

#If DUPLICADO Then ' one copy is built: the controls in frm_relatorio_base.vb, the tables and views in frm_relatorio_base.Construtor.vb
    Friend WithEvents nbcFiltro As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents grdControlRelatorio As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewRelatorio As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents dtpDataInicial As DevExpress.XtraEditors.DateEdit
    Friend WithEvents tseHoraInicial As DevExpress.XtraEditors.TimeSpanEdit
    Friend WithEvents dtpDataFinal As DevExpress.XtraEditors.DateEdit
    Friend WithEvents tseHoraFinal As DevExpress.XtraEditors.TimeSpanEdit
    Friend WithEvents chkHabilitaHora As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cboSelecaoRelatorio As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtCriterioPesquisa As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cboStatus As DevExpress.XtraEditors.ComboBoxEdit

    ''' <summary>
    ''' Result tables of GerarRelatorioComissoes, held in fields and replaced on every run rather
    ''' than cleared.
    ''' </summary>
    Private dtComissoes As DataTable
    Private dtComissoesSetor As DataTable
    Private dtComissoesSetorAtendente As DataTable
    Private dtRepiques As DataTable
    Private dtTaxas As DataTable
    ''' <summary>
    ''' Set to True by GerarRelatorioCartoesAgrupados; the other reports in this file leave it
    ''' unchanged.
    ''' </summary>
    Private modoPaisagem As Boolean

    ''' <summary>
    ''' Detail views for the commission and fee sections, configured at the end of
    ''' GerarRelatorioComissoes once the master grid is bound.
    ''' </summary>
    Private grdViewComissoes As GridView
    Private grdViewTaxas As GridView
#End If

    ''' <summary>
    ''' Builds one master table, "Base", with one row per chosen section, and one detail table per
    ''' section, all with a "setor" text column. Each detail table is related to Base by that text,
    ''' so the grid shows each section as an expandable master row.
    ''' </summary>
    Public Sub GerarRelatorioComissoes()
        Try
            Dim dtVenda As New DataTable
            Dim dtAux As DataTable
            Dim listaTables As New List(Of DataTable)
            Dim dsXml As New DataSet
            Dim dall As DataRelation
            Dim opcaoPedido As Boolean = False
            Dim opcaoRepiques As Boolean = False
            Dim opcaoComissoes As Boolean = False
            Dim opcaoTaxas As Boolean = False
            Dim opcaoPesquisaComanda As OpcaoConsultaRelatorioVendas
            Dim opcaoAgrupamento As opcaoAgrupamentoProdutosVendidos = opcaoAgrupamentoProdutosVendidos.DELIVERY_TAXAS_CODIGO_ENTREGADOR_TODOS

            ' Whole-day defaults: with chkHabilitaHora off, a range runs from the first day's text
            ' plus " 00:00:00" to the last day's text plus " 23:59:59".
            Dim HoraInicio As String = "00:00:00"
            Dim HoraFim As String = "23:59:59"

            Dim totalComissao As Decimal = 0

            If chkHabilitaHora.Checked Then
                HoraInicio = tseHoraInicial.Text
                HoraFim = tseHoraFinal.Text
            End If

            ' An empty selection ends the method silently, except on the commission print screen,
            ' which ignores the combo.
            If String.IsNullOrEmpty(cboSelecaoRelatorio.Text) And mdl_formularios.relatorioSelecionado <> DescricaoPerfilEnum.TelaComissaoImprimir Then
                Exit Sub
            End If

            ' Both loaders need the store id before any query below runs.
            vendasFuncoes.Relatorios.VendasProdutos.IdLoja = mdl_formularios.licenca.Cliente(0).DadosFiscais.IdLoja
            vendasFuncoes.Relatorios.Repique.IdLoja = mdl_formularios.licenca.Cliente(0).DadosFiscais.IdLoja

            ' The setor values added to this table must match the TableName and the setor values
            ' of each detail table, because the relations below join on that text.
            dtVenda.Columns.Add("setor", GetType(String))
            dtVenda.TableName = "Base"

            ' The print screen turns on all three sections and uses RESUMO_GERAL_CAIXA instead of
            ' a date range, so no dates are set here and opcaoPedido stays False.
            If mdl_formularios.relatorioSelecionado = DescricaoPerfilEnum.TelaComissaoImprimir Then

                opcaoPesquisaComanda = OpcaoConsultaRelatorioVendas.RESUMO_GERAL_CAIXA

                opcaoComissoes = True
                opcaoRepiques = True
                opcaoTaxas = True

            Else

                opcaoPedido = True

                Select Case cboSelecaoRelatorio.Text
                    Case ""
                        dtVenda.Rows.Clear()
                    Case "Todos"
                        opcaoPesquisaComanda = OpcaoConsultaRelatorioVendas.DATA_SISTEMA
                        vendasFuncoes.Relatorios.Repique.DataInicial = dtpDataInicial.Text & " " & HoraInicio
                        vendasFuncoes.Relatorios.Repique.DataFinal = dtpDataFinal.Text & " " & HoraFim

                        vendasFuncoes.Relatorios.VendasProdutos.DataInicial = dtpDataInicial.Text & " " & HoraInicio
                        vendasFuncoes.Relatorios.VendasProdutos.DataFinal = dtpDataFinal.Text & " " & HoraFim

                        opcaoComissoes = True
                        opcaoRepiques = True
                        opcaoTaxas = True

                    Case "Repique"

                        opcaoPesquisaComanda = OpcaoConsultaRelatorioVendas.DATA_SISTEMA
                        vendasFuncoes.Relatorios.Repique.DataInicial = dtpDataInicial.Text & " " & HoraInicio
                        vendasFuncoes.Relatorios.Repique.DataFinal = dtpDataFinal.Text & " " & HoraFim
                        dtRepiques = vendasFuncoes.Relatorios.Repique.CarregaRepiques(opcaoPesquisaComanda, OpcaoAgrupamentoRepique.SEM_AGRUPAMENTO, False, False)

                        opcaoRepiques = True

                    Case "Comissões"
                        opcaoPesquisaComanda = OpcaoConsultaRelatorioVendas.DATA_SISTEMA
                        vendasFuncoes.Relatorios.VendasProdutos.DataInicial = dtpDataInicial.Text & " " & HoraInicio
                        vendasFuncoes.Relatorios.VendasProdutos.DataFinal = dtpDataFinal.Text & " " & HoraFim

                        opcaoComissoes = True

                    Case "Taxas"
                        opcaoPesquisaComanda = OpcaoConsultaRelatorioVendas.DATA_SISTEMA

                        vendasFuncoes.Relatorios.VendasProdutos.DataInicial = dtpDataInicial.Text & " " & HoraInicio
                        vendasFuncoes.Relatorios.VendasProdutos.DataFinal = dtpDataFinal.Text & " " & HoraFim

                        opcaoTaxas = True
                End Select
            End If

            ' ProdutosVendidos returns one row per attendant here. The loop tags each row with its
            ' section and sums the "servico" column, so rows with servico 12.50 and 7.50 give
            ' totalComissao 20.00. A DBNull servico makes CDec throw, and the catch below logs it.
            If opcaoComissoes Then

                dtVenda.Rows.Add("Comissões")
                dtComissoes = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(opcaoPesquisaComanda, opcaoAgrupamentoProdutosVendidos.COMISSAO_ATENDENTE_VENDAS, False, False, opcaoPedido, True, "", 0, "")
                dtComissoes.Columns.Add("setor", GetType(String))

                For i As Integer = 0 To dtComissoes.Rows.Count - 1
                    dtComissoes.Rows(i)("setor") = "Comissões"
                    totalComissao += CDec(dtComissoes.Rows(i)("servico"))
                Next

                dtComissoes.TableName = "Comissões"

                listaTables.Add(dtComissoes)

                ' With service split by sector, the sector rows come from gw_comissao_setor for
                ' this store, excluding deleted rows, in ascending order of valor.
                If configuracao.Geral.ServicoPorSetor Then

                    dtVenda.Rows.Add("Comissões por Setor")

                    dtComissoesSetor = New DataTable
                    dtComissoesSetorAtendente = New DataTable

                    dtComissoesSetor.Columns.Add("setor", GetType(String))
                    dtComissoesSetor.Columns.Add("setorComissao", GetType(String))
                    dtComissoesSetor.Columns.Add("servico", GetType(Decimal))
                    dtComissoesSetor.Columns.Add("comissao_porcentagem", GetType(Decimal))
                    dtComissoesSetor.Columns.Add("liquido", GetType(Decimal))

                    dtVenda.Rows.Add("Comissões por Setor Atendente")

                    dtComissoesSetorAtendente.Columns.Add("setor", GetType(String))
                    dtComissoesSetorAtendente.Columns.Add("nome_atendente", GetType(String))
                    dtComissoesSetorAtendente.Columns.Add("total", GetType(Decimal))
                    dtComissoesSetorAtendente.Columns.Add("servico", GetType(Decimal))
                    dtComissoesSetorAtendente.Columns.Add("comissao_porcentagem", GetType(Decimal))
                    dtComissoesSetorAtendente.Columns.Add("liquido", GetType(Decimal))
                    dtComissoesSetorAtendente.Columns.Add("codigo_atendente", GetType(Long))

                    dtAux = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_comissao_setor where excluido=0 and idloja='" & mdl_formularios.licenca.Cliente(0).DadosFiscais.IdLoja & "' order by valor asc", TipoConexaoBancoDados.Padrao, "", "evrafen")

                    If dtAux.Rows.Count > 0 Then

                        For row As Long = 0 To dtAux.Rows.Count - 1

                            ' Every sector row carries the same totalComissao as servico, and
                            ' valor divided by 100 as comissao_porcentagem: a valor of 10 gives
                            ' 0.1. The liquido value comes from utilitarios.CalculaPorcentagem
                            ' applied to the total and valor.
                            dtComissoesSetor.Rows.Add("Comissões por Setor", dtAux.Rows(row)("descricao"), totalComissao, dtAux.Rows(row)("valor") / 100, utilitarios.CalculaPorcentagem(totalComissao, dtAux.Rows(row)("valor")))

                            ' For each sector flagged setor_belnonex = 1, every attendant row from
                            ' dtComissoes is copied once. Two flagged sectors therefore list each
                            ' attendant twice, once per percentage.
                            If dtAux.Rows(row)("setor_belnonex") = 1 Then

                                For i As Integer = 0 To dtComissoes.Rows.Count - 1
                                    dtComissoesSetorAtendente.Rows.Add("Comissões por Setor Atendente", dtComissoes.Rows(i)("nome_atendente"), dtComissoes.Rows(i)("total"),
                                                                       dtComissoes.Rows(i)("servico"),
                                                                       dtAux.Rows(row)("valor") / 100,
                                                                       utilitarios.CalculaPorcentagem(dtComissoes.Rows(i)("servico"), dtAux.Rows(row)("valor")),
                                                                       dtComissoes.Rows(i)("codigo_atendente"))
                                Next

                            End If

                        Next

                    End If

                    dtComissoesSetorAtendente.TableName = "Comissões por Setor Atendente"

                    dtComissoesSetor.TableName = "Comissões por Setor"

                    ' Adds the sector tables returned by ComissaoPorSetor. Each must have a
                    ' "setor" column and a TableName unique in the DataSet, or the relation and
                    ' table steps below throw.
                    listaTables.AddRange(vendasFuncoes.Relatorios.VendasProdutos.ComissaoPorSetor(mdl_formularios.licenca.Cliente(0).DadosFiscais.IdLoja,
                                                                                             OpcaoConsultaRelatorioVendas.RESUMO_GERAL_CAIXA,
                                                                                             Date.Now, Date.Now))
                End If
            End If

            ' The repique rows are tagged "Repiques" so that they hang under the matching Base
            ' row.
            If opcaoRepiques Then

                dtVenda.Rows.Add("Repiques")

                dtRepiques = vendasFuncoes.Relatorios.Repique.CarregaRepiques(opcaoPesquisaComanda, OpcaoAgrupamentoRepique.SEM_AGRUPAMENTO, False, False)

                dtRepiques.Columns.Add("setor", GetType(String))

                For i As Integer = 0 To dtRepiques.Rows.Count - 1
                    dtRepiques.Rows(i)("setor") = "Repiques"
                Next

                dtRepiques.TableName = "Repiques"

                listaTables.Add(dtRepiques)

            End If

            If opcaoTaxas Then

                dtVenda.Rows.Add("Taxas")

                Select Case cboStatus.Text
                    Case "TODOS OS PEDIDOS"
                        opcaoAgrupamento = opcaoAgrupamentoProdutosVendidos.DELIVERY_TAXAS_CODIGO_ENTREGADOR_TODOS
                    Case Else
                        opcaoAgrupamento = opcaoAgrupamentoProdutosVendidos.DELIVERY_TAXAS_CODIGO_ENTREGADOR
                End Select

                dtTaxas = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(opcaoPesquisaComanda, opcaoAgrupamento, False, False, opcaoPedido, True, "", 0, "")

                dtTaxas.Columns.Add("setor", GetType(String))

                For i As Integer = 0 To dtTaxas.Rows.Count - 1
                    dtTaxas.Rows(i)("setor") = "Taxas"
                Next

                dtTaxas.TableName = "Taxas"

                listaTables.Add(dtTaxas)

            End If

            ' Base is added last, after every section has appended its row.
            listaTables.Add(dtVenda)

            ' DataSet.Tables.Add throws on a repeated TableName, so every section table must carry
            ' a distinct name.
            For Each dt As DataTable In listaTables
                dsXml.Tables.Add(dt)
            Next

            ' One relation per non-Base table, named after that table, links Base.setor to the
            ' child's setor. The False argument creates no constraints, so a Base row with no
            ' matching child rows still loads.
            For Each dt As DataTable In dsXml.Tables
                If dt.TableName <> "Base" Then
                    dall = New DataRelation(dt.TableName, dsXml.Tables("Base").Columns("setor"), dsXml.Tables(dt.TableName).Columns("setor"), False)
                    dsXml.Relations.Add(dall)
                End If
            Next

            grdControlRelatorio.DataSource = dsXml.Tables("Base")
            ' Grouping by setor and hiding headers leaves the section names as the visible labels.
            ' PrintDetails makes the expanded detail tables appear in the printout.
            grdViewRelatorio.Columns("setor").GroupIndex = 0
            grdViewRelatorio.OptionsView.ShowColumnHeaders = False
            grdViewRelatorio.OptionsPrint.PrintDetails = True

            grdViewRelatorio.ExpandAllGroups()
            ' With all sections on, Base has three rows, or five when ServicoPorSetor also adds
            ' "Comissões por Setor" and "Comissões por Setor Atendente". These calls therefore
            ' expand those row handles.
            grdViewRelatorio.ExpandMasterRow(0)
            grdViewRelatorio.ExpandMasterRow(1)
            grdViewRelatorio.ExpandMasterRow(2)

            If configuracao.Geral.ServicoPorSetor Then
                grdViewRelatorio.ExpandMasterRow(3)
                grdViewRelatorio.ExpandMasterRow(4)
            End If

            grdViewRelatorio.BestFitColumns()

            ' The fee detail is grouped by deliverer name, and group footers are always shown so
            ' that each deliverer gets its own footer.
            grdViewTaxas.Columns("delivery_nome_entregador").GroupIndex = 0
            grdViewTaxas.ExpandAllGroups()
            grdViewTaxas.OptionsView.GroupFooterShowMode = GroupFooterShowMode.VisibleAlways

            grdViewComissoes.BestFitColumns()
            grdViewTaxas.BestFitColumns()

        Catch ex As Exception
            ' Any failure stops the report where it happened. Grid settings made before the
            ' failure stay in place.
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Chooses a query type from the combo text, checks the card or closing number and the dates,
    ''' and loads the grouped-card rows. Every option groups the result on the "numero" column.
    ''' </summary>
    Public Sub GerarRelatorioCartoesAgrupados()
        Try
            Dim dtRelatorio As New DataTable
            Dim isAgrupado As Boolean = False
            Dim nomeColuna As String = ""
            Dim HoraInicio As String = "00:00:00"
            Dim HoraFim As String = "23:59:59"

            If chkHabilitaHora.Checked Then
                HoraInicio = tseHoraInicial.Text
                HoraFim = tseHoraFinal.Text
            End If

            ' Sets the landscape flag before any validation, so it stays True even when the method
            ' exits early.
            modoPaisagem = True
            vendasFuncoes.Relatorios.CartoesAgrupados.IdLoja = mdl_formularios.licenca.Cliente(0).DadosFiscais.IdLoja

            ' If the text matches no case, dtRelatorio stays an empty new table and isAgrupado
            ' stays False, so the grid is cleared and left ungrouped.
            Select Case cboSelecaoRelatorio.Text
                Case "Número de Fechamento"

                    If txtCriterioPesquisa.Text = "" Then
                        MsgBox("Informe um número de fechamento!", vbExclamation, "Gw")
                        nbcFiltro.OptionsNavPane.NavPaneState = NavPaneState.Expanded
                        txtCriterioPesquisa.Focus()
                        Exit Sub
                    End If

                    ' Non-numeric text ends the method without a message, unlike the empty case
                    ' above.
                    If Not IsNumeric(txtCriterioPesquisa.Text) Then Exit Sub

                    vendasFuncoes.Relatorios.CartoesAgrupados.NumeroFechamento = txtCriterioPesquisa.Text

                    dtRelatorio = vendasFuncoes.Relatorios.CartoesAgrupados.CarregaCartoesAgrupados(TorvaBex.cls_relatorios_cartoes_agrupados.OpcaoPesquisaCartoesAgrupados.NUMERO_FECHAMENTO, OpcaoAgrupamentoCartoesAgrupados.NAO_AGRUPAR)

                    nomeColuna = "numero"
                    isAgrupado = True

                Case "Número do Cartão"
                    If txtCriterioPesquisa.Text = "" Then Exit Sub
                    ' OrElse makes the comparison with 0 run only on numeric text, so "abc" exits
                    ' without a conversion error. Both "0" and "00" convert to zero and also exit
                    ' silently.
                    If (Not IsNumeric(txtCriterioPesquisa.Text)) OrElse txtCriterioPesquisa.Text = 0 Then Exit Sub

                    vendasFuncoes.Relatorios.CartoesAgrupados.NumeroCartao = txtCriterioPesquisa.Text

                    dtRelatorio = vendasFuncoes.Relatorios.CartoesAgrupados.CarregaCartoesAgrupados(TorvaBex.cls_relatorios_cartoes_agrupados.OpcaoPesquisaCartoesAgrupados.NUMERO_CARTAO, OpcaoAgrupamentoCartoesAgrupados.NAO_AGRUPAR)
                    nomeColuna = "numero"
                    isAgrupado = True

                Case "Data de Agrupado e Cartão"
                    If txtCriterioPesquisa.Text = "" Then
                        MsgBox("Informe um número de cartão!", vbExclamation, "Gw")
                        nbcFiltro.OptionsNavPane.NavPaneState = NavPaneState.Expanded
                        txtCriterioPesquisa.Focus()
                        Exit Sub
                    End If

                    If (Not IsNumeric(txtCriterioPesquisa.Text)) OrElse txtCriterioPesquisa.Text = 0 Then Exit Sub

                    ' Compares the two EditValues. Equal dates pass, so a single-day range is
                    ' allowed.
                    If dtpDataInicial.EditValue > dtpDataFinal.EditValue Then
                        MsgBox("Data inicial superior a data final!", vbExclamation, "Gw")
                        dtpDataInicial.Focus()
                        Exit Sub
                    End If

                    ' Card-and-date queries need both the date range and the card number set on
                    ' the loader before the call.
                    vendasFuncoes.Relatorios.CartoesAgrupados.DataInicio = dtpDataInicial.Text & " " & HoraInicio
                    vendasFuncoes.Relatorios.CartoesAgrupados.DataFinal = dtpDataFinal.Text & " " & HoraFim
                    vendasFuncoes.Relatorios.CartoesAgrupados.NumeroCartao = txtCriterioPesquisa.Text

                    dtRelatorio = vendasFuncoes.Relatorios.CartoesAgrupados.CarregaCartoesAgrupados(TorvaBex.cls_relatorios_cartoes_agrupados.OpcaoPesquisaCartoesAgrupados.DATA_AGRUPADO_E_NUMERO_CARTAO, OpcaoAgrupamentoCartoesAgrupados.NAO_AGRUPAR)
                    nomeColuna = "numero"
                    isAgrupado = True

                Case "Data Agrupado"

                    If dtpDataInicial.EditValue > dtpDataFinal.EditValue Then
                        MsgBox("Data inicial superior a data final!", vbExclamation, "Gw")
                        dtpDataInicial.Focus()
                        Exit Sub
                    End If

                    ' Like the options that include a card, the period runs from the first day's
                    ' hour to the last day's (the whole days when chkHabilitaHora is off).
                    vendasFuncoes.Relatorios.CartoesAgrupados.DataInicio = dtpDataInicial.Text & " " & HoraInicio
                    vendasFuncoes.Relatorios.CartoesAgrupados.DataFinal = dtpDataFinal.Text & " " & HoraFim

                    dtRelatorio = vendasFuncoes.Relatorios.CartoesAgrupados.CarregaCartoesAgrupados(TorvaBex.cls_relatorios_cartoes_agrupados.OpcaoPesquisaCartoesAgrupados.DATA_AGRUPADO, OpcaoAgrupamentoCartoesAgrupados.NAO_AGRUPAR)
                    nomeColuna = "numero"
                    isAgrupado = True

                Case "Data Desagrupado e Cartão"

                    If txtCriterioPesquisa.Text = "" Then
                        MsgBox("Informe um número de cartão!", vbExclamation, "Gw")
                        nbcFiltro.OptionsNavPane.NavPaneState = NavPaneState.Expanded
                        txtCriterioPesquisa.Focus()
                        Exit Sub
                    End If

                    If (Not IsNumeric(txtCriterioPesquisa.Text)) OrElse txtCriterioPesquisa.Text = 0 Then Exit Sub

                    If dtpDataInicial.EditValue > dtpDataFinal.EditValue Then
                        MsgBox("Data inicial superior a data final!", vbExclamation, "Gw")
                        dtpDataInicial.Focus()
                        Exit Sub
                    End If

                    vendasFuncoes.Relatorios.CartoesAgrupados.DataInicio = dtpDataInicial.Text & " " & HoraInicio
                    vendasFuncoes.Relatorios.CartoesAgrupados.DataFinal = dtpDataFinal.Text & " " & HoraFim
                    vendasFuncoes.Relatorios.CartoesAgrupados.NumeroCartao = txtCriterioPesquisa.Text

                    dtRelatorio = vendasFuncoes.Relatorios.CartoesAgrupados.CarregaCartoesAgrupados(TorvaBex.cls_relatorios_cartoes_agrupados.OpcaoPesquisaCartoesAgrupados.DATA_DESAGRUPADO_E_NUMERO_CARTAO, OpcaoAgrupamentoCartoesAgrupados.NAO_AGRUPAR)
                    nomeColuna = "numero"
                    isAgrupado = True

                Case "Data Desagrupado"

                    If dtpDataInicial.EditValue > dtpDataFinal.EditValue Then
                        MsgBox("Data inicial superior a data final!", vbExclamation, "Gw")
                        dtpDataInicial.Focus()
                        Exit Sub
                    End If

                    ' The same period as "Data Agrupado", on the ungrouping time.
                    vendasFuncoes.Relatorios.CartoesAgrupados.DataInicio = dtpDataInicial.Text & " " & HoraInicio
                    vendasFuncoes.Relatorios.CartoesAgrupados.DataFinal = dtpDataFinal.Text & " " & HoraFim

                    dtRelatorio = vendasFuncoes.Relatorios.CartoesAgrupados.CarregaCartoesAgrupados(TorvaBex.cls_relatorios_cartoes_agrupados.OpcaoPesquisaCartoesAgrupados.DATA_DESAGRUPADO, OpcaoAgrupamentoCartoesAgrupados.NAO_AGRUPAR)
                    nomeColuna = "numero"
                    isAgrupado = True
            End Select

            ' Setting the data source to Nothing first drops the previous report's binding before
            ' the new table is assigned.
            grdControlRelatorio.DataSource = Nothing
            grdControlRelatorio.DataSource = dtRelatorio

            If isAgrupado Then
                ' Groups by the column name chosen above, so the loaded table must contain that
                ' column.
                grdViewRelatorio.Columns(nomeColuna).Group()
                grdViewRelatorio.ExpandAllGroups()
            End If

            grdViewRelatorio.BestFitColumns()

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Lists the transfers in the chosen range, grouped by the "transferencias" column. It has no
    ''' combo options and no date-order check.
    ''' </summary>
    Public Sub GerarRelatorioTransferenciaMesa()
        Try
            Dim HoraInicio As String = "00:00:00"
            Dim HoraFim As String = "23:59:59"

            If chkHabilitaHora.Checked Then
                HoraInicio = tseHoraInicial.Text
                HoraFim = tseHoraFinal.Text
            End If

            vendasFuncoes.Relatorios.TransferenciaMesaCartao.IdLoja = mdl_formularios.licenca.Cliente(0).DadosFiscais.IdLoja

            ' Built from EditValue rather than Text, unlike the other reports.
            ' chkHabilitaHora.Checked is also passed to the loader along with the range.
            vendasFuncoes.Relatorios.TransferenciaMesaCartao.DataInicio = dtpDataInicial.EditValue & " " & HoraInicio
            vendasFuncoes.Relatorios.TransferenciaMesaCartao.DataFim = dtpDataFinal.EditValue & " " & HoraFim

            grdControlRelatorio.DataSource = Nothing
            grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.TransferenciaMesaCartao.GerarTransferenciasRealizadas(OpcaoPesquisaTransferencias.LISTAGEM_TRANSFERENCIA, chkHabilitaHora.Checked)

            grdViewRelatorio.Columns("transferencias").Group()

            grdViewRelatorio.ExpandAllGroups()
            grdViewRelatorio.BestFitColumns()

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the history of blocked or unblocked tables and cards for the chosen range, depending
    ''' on the combo text.
    ''' </summary>
    Public Sub GerarRelatorioBloqueioMesaCartao()
        Try
            Dim HoraInicio As String = "00:00:00"
            Dim HoraFim As String = "23:59:59"

            If chkHabilitaHora.Checked Then
                HoraInicio = tseHoraInicial.Text
                HoraFim = tseHoraFinal.Text
            End If

            vendasFuncoes.Relatorios.BloqueioMesaCartao.IdLoja = mdl_formularios.licenca.Cliente(0).DadosFiscais.IdLoja
            vendasFuncoes.Relatorios.BloqueioMesaCartao.Datainicio = dtpDataInicial.Text & " " & HoraInicio
            vendasFuncoes.Relatorios.BloqueioMesaCartao.Datafinal = dtpDataFinal.Text & " " & HoraFim

            ' Cleared before the Select so that combo text matching neither case leaves the grid
            ' empty instead of showing the last report.
            grdControlRelatorio.DataSource = Nothing

            Select Case cboSelecaoRelatorio.Text

                Case "Listagem Desbloqueados"
                    grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.BloqueioMesaCartao.CarregarHistoricoBloqueados(OpcaoPesquisaBloqueioCartao.LISTAGEM_DESBLOQUEADOS)

                Case "Listagem Bloqueados"
                    grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.BloqueioMesaCartao.CarregarHistoricoBloqueados(OpcaoPesquisaBloqueioCartao.LISTAGEM_BLOQUEADOS)

            End Select

            grdViewRelatorio.BestFitColumns()

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

End Class
