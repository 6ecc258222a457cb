Imports GwVendas
Imports GwOffice.EnumGw
Imports Xunit

''' <summary>
''' The sales program after its licence check (AmbienteGwVendas.CarregaSistema), logged in with the till open, for a store of
''' its own, and the rows that the program's sales, closings and till movements leave in the tables the reports read
''' (gw_vendas_acumulado, gw_caixa_detalha_acumulado, gw_pagamento_caixa ...). The report screen (frm_relatorio_base) is opened
''' as the menu opens it and generated as its GERAR tile does.
''' </summary>
Public NotInheritable Class AmbienteRelatorios
    Implements IDisposable

    Public Const Loja As Integer = 9780
    Public Const Caixa As Integer = 1
    Public Const Operador As Integer = 978
    Public ReadOnly Banco As New AmbienteVendas

    ''' <summary>The tables that the reports read, cleared for this store.</summary>
    Public Shared ReadOnly Tabelas As String() = {"gw_vendas", "gw_vendas_acumulado", "gw_caixa_detalha", "gw_caixa_detalha_acumulado", "gw_pagamento_caixa",
                                                  "gw_troco_extra", "gw_cortesia", "gw_penduras", "gw_controle_repique", "gw_cartaoagrupado_historico",
                                                  "gw_trans_mesas", "gw_vendas_bloqueio", "gw_vendas_parcial", "gw_vendas_parcial_pagamento",
                                                  "gw_produto_mov_insumos", "gw_comissao_setor", "gw_vendas_mapa"}

    Public Sub New()
        Banco.LimpaLoja(Loja)
        Limpa()
        Banco.CadastraConfiguracao(Loja, Caixa)
        Banco.InsereOperador(Loja, Operador, "RITA", "RELATORIOS")
        Banco.InsereAbertura(Loja, Caixa, Operador, "RITA RELATORIOS", 50D)
        PreparaPrograma()
    End Sub

    Public Sub Limpa()
        For Each tabela In Tabelas
            Banco.Consulta("DELETE FROM " & tabela & " WHERE idloja=@p0", Loja)
        Next
    End Sub

    ''' <summary>The program after its licence check, the operator logged in (as the login loop copies him), in pt-BR on this thread.</summary>
    Public Sub PreparaPrograma()
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("pt-BR")
        AmbienteGwVendas.CarregaSistema(Banco, Loja, Caixa, delivery:=True)
        With mdl_formularios.vendasFuncoes.Abertura
            .CodigoOperadorAbertura = Operador
            .NomeOperadorAbertura = "RITA"
            .SobreNomeOperadorAbertura = "RELATORIOS"
            .NomeCompletoOperadorAbertura = "RITA RELATORIOS"
        End With
    End Sub

    ''' <summary>The report screen as the menu opens it for one report (NovoFormLoad on Shown: its default option is listed).</summary>
    Public Function Relatorio(tela As DescricaoPerfilEnum) As frm_relatorio_base
        mdl_formularios.relatorioSelecionado = tela
        Dim form As New frm_relatorio_base(tela, OpcaoAberturaMenuEnum.ABERTURA_SISTEMA)
        mdl_formularios.form_relatorio_base = form
        form.NovoFormLoad()
        Return form
    End Function

    ''' <summary>
    ''' GERAR on a report of the menu with the option picked as the operator picks it in the report list, the filter set first
    ''' (period, hour filter ...); the grid's rows.
    ''' </summary>
    Public Function Gera(tela As DescricaoPerfilEnum, opcao As String, Optional filtro As Action(Of frm_relatorio_base) = Nothing) As DataTable
        Using form = Relatorio(tela)
            form.cboSelecaoRelatorio.Text = opcao
            If filtro IsNot Nothing Then filtro(form)
            form.grdControlRelatorio.DataSource = Nothing
            MarcaLog()
            AmbienteDelivery.Chama(form, "eventoMenuTile", Tile(form, "GERAR"), New DevExpress.XtraEditors.TileItemEventArgs With {.Item = Tile(form, "GERAR")})
            SemErros()
            Dim dados = form.grdControlRelatorio.DataSource
            If TypeOf dados Is DataView Then Return CType(dados, DataView).ToTable()
            Return CType(dados, DataTable)
        End Using
    End Function

    ''' <summary>The tile of the report screen's menu whose tag is tag.</summary>
    Public Shared Function Tile(form As frm_relatorio_base, tag As String) As DevExpress.XtraEditors.TileItem
        For Each item As DevExpress.XtraEditors.TileItem In form.tcMenu.Groups(0).Items
            If CStr(item.Tag) = tag Then Return item
        Next
        Throw New InvalidOperationException("Sem o botão " & tag)
    End Function

    ''' <summary>A period from first to last day, hours off (the default of the screen is this month up to today).</summary>
    Public Shared Function Periodo(inicio As Date, fim As Date) As Action(Of frm_relatorio_base)
        Return Sub(f)
                   f.dtpDataInicial.EditValue = inicio.Date
                   f.dtpDataFinal.EditValue = fim.Date
               End Sub
    End Function

    ''' <summary>The hour filter on: from inicio to fim (day and hour).</summary>
    Public Shared Function Horario(inicio As Date, fim As Date) As Action(Of frm_relatorio_base)
        Return Sub(f)
                   f.chkHabilitaHora.Checked = True
                   f.dtpDataInicial.EditValue = inicio.Date
                   f.dtpDataFinal.EditValue = fim.Date
                   f.tseHoraInicial.EditValue = inicio.TimeOfDay
                   f.tseHoraFinal.EditValue = fim.TimeOfDay
               End Sub
    End Function

    ''' <summary>
    ''' A sold line of a closed order as the till's closing leaves it in gw_vendas_acumulado (or, open till, in gw_vendas):
    ''' settled, not deleted, on the day and hour given.
    ''' </summary>
    Public Sub InsereItem(pedido As Integer, codigo As Integer, descricao As String, grupo As String, subgrupo As String, quantidade As Double, unitario As Double,
                          quando As Date, Optional modulo As String = "MESA", Optional periodo As String = "NOITE", Optional atendente As Integer = 0,
                          Optional nomeAtendente As String = "", Optional cliente As Integer = 0, Optional nomeCliente As String = "", Optional custo As Double = 0,
                          Optional servico As Double = 0, Optional pessoas As Integer = 0, Optional excluido As Integer = 0, Optional motivo As String = "",
                          Optional descontoManual As Double = 0, Optional grupoDesconto As String = "", Optional fracionado As Integer = 0,
                          Optional entregador As Integer = 0, Optional tabela As String = "gw_vendas_acumulado", Optional caixaNumero As Integer = Caixa,
                          Optional baixa As Integer = 1)
        Dim total = quantidade * unitario - descontoManual
        Banco.Consulta("INSERT INTO " & tabela & "(idloja,numero_caixa,numero_pedido,codigo_produto,descricao_produto,grupo,subgrupo,quantidade,valor_unitario,subtotal,total," &
                       "total_com_servico,servico,custo,lucro_prejuizo,baixa,excluido,motivo_exclusao,modulo,periodo,datahora_pedido,data_base_abertura,datahora_base_abertura," &
                       "numero_pessoas,codigo_atendente,nome_atendente,codigo_cliente,nome_cliente,nome_completo_cliente,desconto,desconto_manual,desconto_grupo,produto_fracionado," &
                       "delivery_codigo_entregador,unidade_venda,mesa_agrupamento_numero_pedido) " &
                       "VALUES(@p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8,@p9,@p10,@p11,@p12,@p13,@p10-@p13,@p28,@p14,@p15,@p16,@p17,@p18,DATE(@p18),@p18,@p19,@p20,@p21,@p22,@p23,@p23," &
                       "@p24,@p24,@p25,@p26,@p27,'UN',@p2)",
                       Loja, caixaNumero, pedido, codigo, descricao, grupo, subgrupo, quantidade, unitario, quantidade * unitario, total, total + servico, servico, custo,
                       excluido, motivo, modulo, periodo, quando, pessoas, atendente, nomeAtendente, cliente, nomeCliente, descontoManual, grupoDesconto, fracionado, entregador, baixa)
    End Sub

    ''' <summary>A payment of an order as the receipt leaves it in gw_caixa_detalha_acumulado (or, open till, gw_caixa_detalha).</summary>
    Public Sub InserePagamento(pedido As Integer, descricao As String, valor As Decimal, quando As Date, Optional caixaNumero As Integer = Caixa,
                               Optional fechamento As Integer = 1, Optional modulo As String = "MESA", Optional periodo As String = "NOITE",
                               Optional excluido As Integer = 0, Optional tabela As String = "gw_caixa_detalha_acumulado")
        Banco.Consulta("INSERT INTO " & tabela & "(idloja,numero_caixa,numero_pedido,numero_fechamento,descricao,tipo,valor,valor_bruto,datahora,data_base,modulo,periodo," &
                       "excluido,baixa,fechado,codigo_operador,nome_operador,mesa_agrupamento_numero_pedido) " &
                       "VALUES(@p0,@p1,@p2,@p3,@p4,@p4,@p5,@p5,@p6,DATE(@p6),@p7,@p8,@p9,1,1,@p10,'RITA RELATORIOS',@p2)",
                       Loja, caixaNumero, pedido, fechamento, descricao, valor, quando, modulo, periodo, excluido, Operador)
    End Sub

    Private _inicioLog As Long

    ''' <summary>From here on, SemErros fails on what the code logs (its error log, CytaRio.Funcoes.ArquivoLogErros).</summary>
    Public Sub MarcaLog()
        Dim arquivo = CytaRio.Funcoes.ArquivoLogErros
        _inicioLog = If(IO.File.Exists(arquivo), New IO.FileInfo(arquivo).Length, 0)
    End Sub

    ''' <summary>The errors that the code logged since MarcaLog.</summary>
    Public Function ErrosGravados() As String
        Dim arquivo = CytaRio.Funcoes.ArquivoLogErros
        If Not IO.File.Exists(arquivo) Then Return ""
        Dim bytes = IO.File.ReadAllBytes(arquivo)
        Return Text.Encoding.UTF8.GetString(bytes, CInt(_inicioLog), CInt(bytes.Length - _inicioLog))
    End Function

    ''' <summary>Fails with the logged text when the code logged an error since MarcaLog.</summary>
    Public Sub SemErros()
        Dim erros = ErrosGravados()
        Assert.True(erros = "", erros)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        AmbienteGwVendas.DescartaFormularios()
        Banco.Dispose()
    End Sub
End Class

''' <summary>
''' What each report test class starts from: the shared set-up, the store's rows cleared, the program's state after the licence
''' check, message boxes answered OK, and the two days the reports are asked about (today and two months back).
''' </summary>
Public MustInherit Class TestesRelatorios
    Implements IClassFixture(Of AmbienteRelatorios), IDisposable

    Protected ReadOnly ambiente As AmbienteRelatorios
    Protected ReadOnly mensagens As New RespondeMensagens(DialogResult.OK)
    Protected ReadOnly hoje As Date = Date.Today
    Protected ReadOnly antes As Date = Date.Today.AddMonths(-2)

    Protected Sub New(a As AmbienteRelatorios)
        ambiente = a
        ambiente.Limpa()
        ambiente.PreparaPrograma()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        mensagens.Dispose()
    End Sub
End Class
