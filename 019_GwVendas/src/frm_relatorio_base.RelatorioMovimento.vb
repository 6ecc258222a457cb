' Builds three sales reports on one form's grid: a receipts-and-products summary, a coupon listing
' and a revenue report with a chart. Each routine reads the report choice from
' cboSelecaoRelatorio, and the summary also reads cboStatus. The coupon and revenue routines use
' chkHabilitaHora to choose the date basis. Each routine loads its tables through
' vendasFuncoes.Relatorios, sets column grouping and visibility on grdViewRelatorio, and binds the
' result to grdControlRelatorio. They share the grid and the modoPaisagem flag, so each sets its
' own layout before binding. Exceptions are logged through funcoesLocais.GravaErroGeral and not
' rethrown.
Imports DevExpress.Utils

Partial Public Class frm_relatorio_base
  Inherits DevExpress.XtraEditors.XtraForm

#Region "Variáveis Globais"

#End Region

  ''' <summary>
  ''' Builds a master-detail DataSet. A "Base" table holds one row per section, and each section row
  ''' is linked by its setor text to a child table of receipts or products. The DataSet is bound to
  ''' the grid and also returned. If an exception is caught, nothing is returned, so callers get
  ''' Nothing.
  ''' </summary>
  Function GeraResumoMovimento() As System.Data.DataSet
    Try
      Dim DtbCabecario As New DataTable
      Dim DtbRecebimentos As New DataTable
      Dim DtbProdutos As New DataTable
      Dim DtsResumo As New DataSet
      Dim DrlRecebimentosProdutos As DataRelation
      ' Holds the distinct order numbers found in the chosen register's receipts. The product
      ' filter further down uses them, and if no register rows match, the array stays empty.
      Dim arrVendasDeletadas() As Long = {}

      ' These two setor texts must match exactly the values written into the child tables, because
      ' both relations join on this text.
      DtbCabecario.Columns.Add("setor", GetType(String))
      DtbCabecario.Rows.Add(New Object() {"Recebimentos"})
      DtbCabecario.Rows.Add(New Object() {"Produtos Vendidos"})

      Dim tipo As OpcaoConsultaRelatorioVendas

      ' There is no Case Else. Any other status text leaves tipo at the enum's default value, and
      ' that value still goes to the product query.
      Select Case cboStatus.Text
        Case "BAIXA REALIZADA"
          tipo = OpcaoConsultaRelatorioVendas.RESUMO_GERAL_CAIXA
        Case "VENDA PENDENTE"
          tipo = OpcaoConsultaRelatorioVendas.RESUMO_GERAL_CAIXA_PENDENTE
        Case "TODAS"
          tipo = OpcaoConsultaRelatorioVendas.RESUMO_GERAL_CAIXA_TODAS
      End Select

      ' The receipts query runs only for the statuses that include settled sales. For "VENDA
      ' PENDENTE" the table is empty and has no columns, so it ends with only the setor column
      ' added further down.
      If cboStatus.Text = "BAIXA REALIZADA" Or cboStatus.Text = "TODAS" Then
        DtbRecebimentos = vendasFuncoes.Relatorios.Recebimentos.CarregaRecebimentos(OpcaoConsultaRelatorioVendas.RESUMO_GERAL_CAIXA, OpcaoAgrupamentoReccebimentosEnum.LISTAGEM_SEM_AGRUPAMENTO, False, False)
      Else
        DtbRecebimentos = New DataTable
      End If

      ' A register filter reloads the receipts per order and payment form, replacing the table chosen
      ' above for the statuses that list payments.
      If cboSelecaoRelatorio.Text <> "TODOS" And cboStatus.Text <> "VENDA PENDENTE" Then
        ' If the selection is not numeric, this per-order table is kept as loaded, for every
        ' register. The IsNumeric check also keeps the Select filter expression valid.
        DtbRecebimentos = vendasFuncoes.Relatorios.Recebimentos.CarregaRecebimentos(OpcaoConsultaRelatorioVendas.RESUMO_GERAL_CAIXA, OpcaoAgrupamentoReccebimentosEnum.NUMERO_PEDIDO_DESCRICAO_FORMA, False, False)
        Dim arrResultadoRecebimentos() As System.Data.DataRow
        If DtbRecebimentos.Rows.Count > 0 Then
          If IsNumeric(cboSelecaoRelatorio.Text) = True Then
            arrResultadoRecebimentos = DtbRecebimentos.Select("numero_caixa=" & cboSelecaoRelatorio.Text)

            If arrResultadoRecebimentos.Length > 0 Then

              ' Groups by order number so that each order appears once, even when it was paid with
              ' several forms.
              arrVendasDeletadas = (From dr As DataRow In arrResultadoRecebimentos
                                   Group By numcx = CType(dr("numero_pedido"), Long) Into Group
                                   Select numcx).ToArray

              ' Merges the register's rows by payment description. Values are summed, each form's
              ' share is of the register's total, and numero_pedido comes only from the first row
              ' of each group. Example: two "DINHEIRO" rows worth 10.0 and 15.5 become one row worth 25.5.
              Dim totalCaixa As Double = arrResultadoRecebimentos.Sum(Function(v) CType(v("valor"), Double))
              ' The share keeps four decimals. For example, 10.0 of a 30.0 total gives 33.333…,
              ' which rounds to 33.33 and is stored as 0.3333.
              Dim grupoRecebimentos = From dr As DataRow In arrResultadoRecebimentos
                                    Group By descricao = dr("descricao") Into Group
                                    Select New Object() {descricao, Group.ElementAtOrDefault(0)("numero_pedido"),
                                           Math.Round(Group.Sum(Function(v) CType(v("valor"), Double)) / totalCaixa * 100, 2) / 100, Group.Sum(Function(v) CType(v("valor"), Double))}

              ' The column order must match the object arrays built above: description, first
              ' order number, share, then value.
              DtbRecebimentos = New DataTable
              DtbRecebimentos.Columns.Add("descricao", GetType(String))
              DtbRecebimentos.Columns.Add("numero_pedido", GetType(Long))
              DtbRecebimentos.Columns.Add("porcentagem", GetType(Double))
              DtbRecebimentos.Columns.Add("valor", GetType(Double))
              For Each linha In grupoRecebimentos
                DtbRecebimentos.Rows.Add(linha)
              Next

            End If
          End If
        End If
      End If

      ' Runs on whichever receipts table survived the steps above, so every path gets the setor
      ' column that the relation needs.
      DtbRecebimentos.Columns.Add("setor", GetType(String))
      For sreceb = 0 To DtbRecebimentos.Rows.Count - 1
        DtbRecebimentos.Rows(sreceb).Item("setor") = "Recebimentos"
      Next


      ' Products are queried with the status option chosen above and grouped by product code and
      ' order number, so each row carries numero_pedido for the register filter.
      DtbProdutos = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(tipo, opcaoAgrupamentoProdutosVendidos.CODIGO_PRODUTO_NUMERO_PEDIDO, False, False, False, True, "", 0L, "")

      ' Unlike the receipts filter, this one also runs for "VENDA PENDENTE". In that case
      ' arrVendasDeletadas is empty and only the unpaid rows of the register are kept.
      If cboSelecaoRelatorio.Text <> "TODOS" Then
        If IsNumeric(cboSelecaoRelatorio.Text) = True Then

          Dim listadr As New List(Of DataRow)

          ' The orders paid at the register, and the unpaid sales of the register (they have no payment yet).
          If DtbProdutos.Rows.Count > 0 Then
            ' Each order number comes from a Long, so the Select expression is a plain numeric
            ' comparison.
            For Each v In arrVendasDeletadas
              Dim arrResultadoProdutos() As DataRow = DtbProdutos.Select("numero_pedido=" & v)
              listadr.AddRange(arrResultadoProdutos)
            Next
            ' Except compares DataRow references, so a row already taken through its order number
            ' is not added a second time.
            listadr.AddRange(DtbProdutos.AsEnumerable().Where(Function(r) Not CBool(r("baixa")) AndAlso CStr(r("numero_caixa")) = cboSelecaoRelatorio.Text).Except(listadr).ToList())
          End If

          ' The products table is always replaced when a numeric register is chosen.
          ' CopyToDataTable throws on an empty sequence, hence the Count check. With no matches,
          ' an empty column-less table remains.
          DtbProdutos = New DataTable

          If listadr.Count > 0 Then
            DtbProdutos = listadr.CopyToDataTable
          End If
        End If
      End If

      DtbProdutos.Columns.Add("setor", GetType(String))
      For sprodut = 0 To DtbProdutos.Rows.Count - 1
        DtbProdutos.Rows(sprodut).Item("setor") = "Produtos Vendidos"
      Next

      ' The Tables("...") lookups below depend on these names.
      DtbCabecario.TableName = "Base"
      DtbRecebimentos.TableName = "Recebimentos"
      DtbProdutos.TableName = "Produtos Vendidos"

      DtsResumo.Tables.AddRange(New System.Data.DataTable() {DtbCabecario, DtbRecebimentos, DtbProdutos})

      ' Passing False creates no unique or foreign-key constraints. The duplicated setor values in
      ' the child rows therefore need no matching key rules in Base.
      DrlRecebimentosProdutos = New DataRelation("Recebimentos", New DataColumn() {DtsResumo.Tables("Base").Columns("setor")}, New DataColumn() {DtsResumo.Tables("Recebimentos").Columns("setor")}, False)
      DtsResumo.Relations.Add(DrlRecebimentosProdutos)

      DrlRecebimentosProdutos = New DataRelation("Produtos Vendidos", New DataColumn() {DtsResumo.Tables("Base").Columns("setor")}, New DataColumn() {DtsResumo.Tables("Produtos Vendidos").Columns("setor")}, False)
      DtsResumo.Relations.Add(DrlRecebimentosProdutos)

      ' Base is the master level, and the receipts and products appear as detail levels through
      ' the two relations. The grid columns must already exist, because setor is grouped by name.
      grdControlRelatorio.DataSource = DtsResumo.Tables("Base")
      grdViewRelatorio.Columns("setor").GroupIndex = 0
      grdViewRelatorio.OptionsView.ShowColumnHeaders = False
      grdViewRelatorio.OptionsPrint.PrintDetails = True
      grdViewRelatorio.ExpandAllGroups()
      ' Row handles 0 and 1 are the two Base rows in insertion order, receipts first and then
      ' products.
      grdViewRelatorio.ExpandMasterRow(0)
      grdViewRelatorio.ExpandMasterRow(1)
      grdViewRelatorio.BestFitColumns()
      grdViewProdutosVendidos.BestFitColumns()
      Return DtsResumo
    Catch ex As Exception
      ' Logging replaces the return value, so the function ends without a DataSet.
      funcoesLocais.GravaErroGeral(ex, True)
    End Try
  End Function

  ''' <summary>
  ''' Sets the landscape flag and hides the chart, then sets grouping for the chosen coupon view and
  ''' binds the coupon receipts. Only the excluded-coupons option asks for cancelled coupons and
  ''' shows their cancellation columns. An unmatched text leaves the grid layout unchanged.
  ''' </summary>
  Sub CuponsRelatorio()
    Try
      Dim mostraCancelados As Boolean = False

      modoPaisagem = True

      lciGrafico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

      Select Case cboSelecaoRelatorio.Text
        ' Plain listing, so no grouping or extra columns.
        Case "Cupons Listagem"
        Case "Cupons Por Nº Fechamento"
          ' These Case blocks only add grouping or visibility and never clear it, so settings left
          ' by a previous run stay on the grid.
          grdViewRelatorio.Columns("numero_fechamento").GroupIndex = 0
          grdViewRelatorio.OptionsView.ShowGroupPanel = True
        Case "Cupons Por Nº Caixa"
          grdViewRelatorio.Columns("numero_caixa").GroupIndex = 0
          grdViewRelatorio.OptionsView.ShowGroupPanel = True
        Case "Cupons Excluídos Listagem"
          mostraCancelados = True
          grdViewRelatorio.Columns("emissor_cancelado_datahora").Visible = True
          grdViewRelatorio.Columns("emissor_cancelado_nome_operador").Visible = True
          grdViewRelatorio.Columns("emissor_cancelado_cupom").Visible = True
      End Select

      ' With the time option checked, the query filters by time of day. Otherwise it covers the
      ' settled sales of the chosen days.
      If chkHabilitaHora.Checked = True Then
        grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.Recebimentos.CarregaRecebimentosParaRelatorioCupons(OpcaoConsultaRelatorioVendas.DATA_PEDIDO, OpcaoAgrupamentoReccebimentosEnum.NUMERO_PEDIDO,
                                                                                                       mostraCancelados)
      Else
        grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.Recebimentos.CarregaRecebimentosParaRelatorioCupons(OpcaoConsultaRelatorioVendas.DATA_SISTEMA, OpcaoAgrupamentoReccebimentosEnum.NUMERO_PEDIDO,
                                                                                                                       mostraCancelados)
      End If

      ' Runs after binding so that the groups set above open with data.
      grdViewRelatorio.ExpandAllGroups()
    Catch ex As Exception
      funcoesLocais.GravaErroGeral(ex, True)
    End Try
  End Sub

  ''' <summary>
  ''' Maps each revenue option to a grouping enum and to the column that names its rows and drives
  ''' the chart. Listing options group the grid by that column, show the group panel and ask for an
  ''' ordered chart. Aggregated options show the column and hide the description. Options by day,
  ''' month and year use an area chart.
  ''' </summary>
  Sub FaturamentoRelatorio()
    Try
      modoPaisagem = False
      Dim agrup As OpcaoAgrupamentoReccebimentosEnum

      ' These defaults apply when the text matches no case: description column, text type, bar
      ' chart, and agrup left at the enum's default.
      Dim nomeColuna As String = ""
      Dim tipoVariavel As TipoVariavelEnum
      Dim ordenado As Boolean = False
      Dim tipoGrafico As DevExpress.XtraCharts.ViewType = DevExpress.XtraCharts.ViewType.Bar
      Dim esconderDescricao As Boolean = False
      Dim exibirGrupo As Boolean = False
      nomeColuna = "descricao"
      tipoVariavel = TipoVariavelEnum.TEXTO
      ordenado = False

      Select Case cboSelecaoRelatorio.Text
        Case "Faturamento Por Listagem"
          agrup = OpcaoAgrupamentoReccebimentosEnum.LISTAGEM_SEM_AGRUPAMENTO
          nomeColuna = "descricao"
        Case "Faturamento Por Período Listagem"
          agrup = OpcaoAgrupamentoReccebimentosEnum.PERIODO_LISTAGEM

          grdViewRelatorio.Columns("periodo").GroupIndex = 0
          nomeColuna = "periodo"
          ordenado = True
          exibirGrupo = True
        Case "Faturamento Por Período Agrupado"
          agrup = OpcaoAgrupamentoReccebimentosEnum.PERIODO_AGRUPADO

          grdViewRelatorio.Columns("periodo").Visible = True
          nomeColuna = "periodo"
          ordenado = False
          esconderDescricao = True
        Case "Faturamento Por Nº Caixa Listagem"
          agrup = OpcaoAgrupamentoReccebimentosEnum.CAIXA_LISTAGEM

          grdViewRelatorio.Columns("numero_caixa").GroupIndex = 0
          nomeColuna = "numero_caixa"
          ordenado = True
          tipoVariavel = TipoVariavelEnum.INTEIRO64
          exibirGrupo = True
        Case "Faturamento Por Nº Caixa Agrupado"
          agrup = OpcaoAgrupamentoReccebimentosEnum.CAIXA_AGRUPADO

          grdViewRelatorio.Columns("numero_caixa").Visible = True
          nomeColuna = "numero_caixa"
          ordenado = False
          esconderDescricao = True
        Case "Faturamento Por Fechamento Listagem"
          agrup = OpcaoAgrupamentoReccebimentosEnum.FECHAMENTO_LISTAGEM

          grdViewRelatorio.Columns("numero_fechamento").GroupIndex = 0
          nomeColuna = "numero_fechamento"
          ordenado = True
          tipoVariavel = TipoVariavelEnum.INTEIRO64
          exibirGrupo = True
        Case "Faturamento Por Fechamento Agrupado"
          agrup = OpcaoAgrupamentoReccebimentosEnum.FECHAMENTO_AGRUPADO

          grdViewRelatorio.Columns("numero_fechamento").Visible = True
          nomeColuna = "numero_fechamento"
          ordenado = False
          esconderDescricao = True
        Case "Faturamento Por Dia Listagem"
          agrup = OpcaoAgrupamentoReccebimentosEnum.DIA_LISTAGEM

          grdViewRelatorio.Columns("data_base").GroupIndex = 0
          nomeColuna = "data_base"
          ordenado = True
          tipoVariavel = TipoVariavelEnum.DATA
          tipoGrafico = DevExpress.XtraCharts.ViewType.Area
          exibirGrupo = True
        Case "Faturamento Por Dia Agrupado"
          agrup = OpcaoAgrupamentoReccebimentosEnum.DIA_AGRUPADO

          grdViewRelatorio.Columns("data_base").Visible = True
          nomeColuna = "data_base"
          ordenado = False
          tipoGrafico = DevExpress.XtraCharts.ViewType.Area
          esconderDescricao = True
        Case "Faturamento Por Mês Listagem"
          agrup = OpcaoAgrupamentoReccebimentosEnum.MES_LISTAGEM

          grdViewRelatorio.Columns("mesSistema").GroupIndex = 0
          nomeColuna = "mesSistema"
          ordenado = True
          tipoVariavel = TipoVariavelEnum.INTEIRA
          tipoGrafico = DevExpress.XtraCharts.ViewType.Area
          exibirGrupo = True
        Case "Faturamento Por Mês Agrupado"
          agrup = OpcaoAgrupamentoReccebimentosEnum.MES_AGRUPADO

          grdViewRelatorio.Columns("mesSistema").Visible = True
          nomeColuna = "mesSistema"
          ordenado = False
          tipoGrafico = DevExpress.XtraCharts.ViewType.Area
          esconderDescricao = True
        Case "Faturamento Por Ano Listagem"
          agrup = OpcaoAgrupamentoReccebimentosEnum.ANO_LISTAGEM

          grdViewRelatorio.Columns("anoSistema").GroupIndex = 0
          nomeColuna = "anoSistema"
          ordenado = True
          tipoVariavel = TipoVariavelEnum.INTEIRA
          tipoGrafico = DevExpress.XtraCharts.ViewType.Area
          exibirGrupo = True
        Case "Faturamento Por Ano Agruapado"
          agrup = OpcaoAgrupamentoReccebimentosEnum.ANO_AGRUPADO

          grdViewRelatorio.Columns("anoSistema").Visible = True
          nomeColuna = "anoSistema"
          ordenado = False
          tipoGrafico = DevExpress.XtraCharts.ViewType.Area
          esconderDescricao = True
        Case "Faturamento Por Módulo Listagem"
          agrup = OpcaoAgrupamentoReccebimentosEnum.MODULO_LISTAGEM

          grdViewRelatorio.Columns("modulo").GroupIndex = 0
          nomeColuna = "modulo"
          ordenado = True
          tipoVariavel = TipoVariavelEnum.TEXTO
          exibirGrupo = True
        Case "Faturamento Por Módulo Agrupado"
          agrup = OpcaoAgrupamentoReccebimentosEnum.MODULO_AGRUPADO

          grdViewRelatorio.Columns("modulo").Visible = True
          nomeColuna = "modulo"
          ordenado = False
          esconderDescricao = True
      End Select

      ' Shows the chosen column, valor and porcentagem, and hides every other column except
      ' descricao. That column is hidden only for aggregated options and is otherwise left as it
      ' was. For example, "Faturamento Por Dia Listagem" leaves data_base, valor, porcentagem and
      ' descricao visible.
      For colNum As Integer = 0 To grdViewRelatorio.Columns.Count - 1
        If grdViewRelatorio.Columns(colNum).FieldName = nomeColuna Or
          grdViewRelatorio.Columns(colNum).FieldName = "valor" Or
          grdViewRelatorio.Columns(colNum).FieldName = "porcentagem" Then
          grdViewRelatorio.Columns(colNum).Visible = True
        ElseIf grdViewRelatorio.Columns(colNum).FieldName = "descricao" Then
          If esconderDescricao = True Then
            grdViewRelatorio.Columns(colNum).Visible = False
          End If
        Else
          grdViewRelatorio.Columns(colNum).Visible = False
        End If
      Next

      ' As in the coupon report, the time option switches the query from DATA_SISTEMA to
      ' DATA_PEDIDO.
      If chkHabilitaHora.Checked = True Then
        grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.Recebimentos.CarregaRecebimentos(OpcaoConsultaRelatorioVendas.DATA_PEDIDO, agrup, False, True)
      Else
        grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.Recebimentos.CarregaRecebimentos(OpcaoConsultaRelatorioVendas.DATA_SISTEMA, agrup, False, True)
      End If

      ' The group panel is shown only for listing options, the ones that set a GroupIndex above.
      grdViewRelatorio.OptionsView.ShowGroupPanel = exibirGrupo

      grdViewRelatorio.ExpandAllGroups()

      ' Passes the bound data to the chart, with the chosen column as the first and third
      ' arguments and "valor" as the value column, together with the type and ordering picked by
      ' the Select.
      MontaGrafico(nomeColuna, "valor", nomeColuna, grdControlRelatorio.DataSource, OrdenacaoGeralEnum.DESC, tipoGrafico, ordenado, tipoVariavel)

    Catch ex As Exception
      funcoesLocais.GravaErroGeral(ex, True)
    End Try
  End Sub

End Class
