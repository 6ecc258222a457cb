Imports System.Reflection
Imports CytaRio
Imports TorvaBex
Imports Xunit

''' <summary>
''' The till's screens that look a record up by an option name: the bill's
''' attendant code (frm_fechamento_conta, CarregaDadosOperador by CODIGO), and on the receipt (frm_recebimento_venda) the
''' customer found by CPF and by DDD + mobile, and the payment forms offered when a house-account credit is paid; the
''' products, operators and payment forms reports (frm_relatorio_base, by TODOS). Stores 9810, 9811 and 9812.
''' </summary>
Public Class FechamentoContaAtendenteTests
    Implements IDisposable

    Private Const Mesa As Integer = 14
    Private ReadOnly caixa As New AmbienteCaixa(9810, 1, 981, "ELISA", "ROCHA")

    Public Sub New()
        caixa.ContaDeMesa(781, "REFRIGERANTE", 6D, 50D, Mesa)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        caixa.Dispose()
    End Sub

    ''' <summary>With the attendant asked for at the close, the till's own operator code is accepted and the close goes on to its licence re-read.</summary>
    <Fact>
    Public Sub AtendenteCadastrado_EAceito()
        CType(AmbienteCaixa.Obtem("configuracao"), MireVel.Configuracao.Funcoes).Geral.PedirBelnonexFechamentoConta = True
        Using mensagens As New RespondeMensagens()
            Dim form As New GwVendas.frm_fechamento_conta
            form.NovoFormLoad()
            form.txtMesa.Text = CStr(Mesa)
            form.txtQtdPessoas.Text = "2"
            form.txtCodigoAtendente.Text = CStr(caixa.Operador)
            form.FechaConta(True)
            Assert.False(mensagens.Disse("Código do atendente inválido!"), mensagens.ToString())
            Assert.True(mensagens.Disse("Arquivo de licença não foi encontrado!"), mensagens.ToString())
        End Using
    End Sub
End Class

Public Class RecebimentoClienteTests
    Implements IDisposable

    Private ReadOnly caixa As New AmbienteCaixa(9811, 1, 982, "OTAVIO", "LIMA")
    Private idCliente As Integer

    Public Sub New()
        caixa.Ambiente.InsereProduto(caixa.Loja, 782, "SUCO", 5D)
        caixa.DefineEmissor()
        caixa.AbreCaixa(50D)
        caixa.VendaNoBalcao(782, 1)
        LimpaClientes()
        idCliente = CInt(caixa.Ambiente.Consulta("INSERT INTO gw_clientes(nome,sobrenome,nome_completo,numero_caixa,idloja,data_cadastro,data_alteracao,data_aniversario,data_aniversarionew," &
                                                 "dddfixo,telefone,cpf,tipo_cliente,excluido,desativado,titulo,sexo,onde_conheceu) VALUES('RITA','MOURA','RITA MOURA',1,@p0,NOW(),NOW()," &
                                                 "'1990-05-17','1990-05-17','','','98110009811','FISICA',0,0,'FEMININO','Não Informado','Não Informado'); SELECT LAST_INSERT_ID() AS id",
                                                 caixa.Loja).Rows(0)(0))
        caixa.Ambiente.Consulta("INSERT INTO gw_contatos_gerais(numero_caixa,idloja,codigo_setor,descricao_setor,ddd,telefone) VALUES(1,@p0,@p1,'CLIENTES','98','981109811')",
                                caixa.Loja, idCliente)
        CType(AmbienteCaixa.Obtem("cadastro"), GwCadastro.Operacoes).Cliente.CodigoCliente = 0
    End Sub

    Private Sub LimpaClientes()
        caixa.Ambiente.Consulta("DELETE FROM gw_clientes WHERE idloja=@p0", caixa.Loja)
        caixa.Ambiente.Consulta("DELETE FROM gw_contatos_gerais WHERE idloja=@p0", caixa.Loja)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        LimpaClientes()
        caixa.Dispose()
    End Sub

    ''' <summary>A counter customer's CPF typed on the receipt (Enter) finds the customer and shows the name.</summary>
    <Fact>
    Public Sub CpfNoRecebimento_IdentificaOCliente()
        Using mensagens As New RespondeMensagens()
            Dim form As New GwVendas.frm_recebimento_venda
            form.NovoFormLoad()
            form.txtCpf.Text = "98110009811"
            form.ConsultaClienteIdentificacaoBalcao(GwCadastro.OpcaoPesquisaCliente.CPF)
            Assert.Equal("RITA MOURA", form.txtNome.Text)
        End Using
    End Sub

    ''' <summary>DDD and mobile typed on the receipt, Enter in the mobile field: the customer is found by the contact phone.</summary>
    <Fact>
    Public Sub CelularNoRecebimento_IdentificaOCliente()
        Using mensagens As New RespondeMensagens()
            Dim form As New GwVendas.frm_recebimento_venda
            form.NovoFormLoad()
            form.txtDdd.Text = "98"
            form.txtCelular.Text = "981109811"
            GetType(GwVendas.frm_recebimento_venda).GetMethod("txtCelular_KeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).
                Invoke(form, {form.txtCelular, New KeyEventArgs(Keys.Enter)})
            Assert.Equal("RITA MOURA", form.txtNome.Text)
        End Using
    End Sub

    ''' <summary>Paying a house-account credit (frm_controle_pendura's way in) offers the store's plain payment forms.</summary>
    <Fact>
    Public Sub CreditoDePendura_OfereceAsFormasDeRecebimento()
        Using mensagens As New RespondeMensagens()
            Dim form As New GwVendas.frm_recebimento_venda
            form.baixaCreditoPendura = True
            form.NovoFormLoad()
            Assert.Equal(2, form.tvFormasPagamento.RowCount)
            Assert.Equal("DINHEIRO", CStr(form.tvFormasPagamento.GetRowCellValue(0, "descricao")))
        End Using
    End Sub
End Class

Public Class RelatorioCadastrosTests
    Implements IDisposable

    Private ReadOnly caixa As New AmbienteCaixa(9812, 1, 983, "LUANA", "PIRES")

    Public Sub New()
        caixa.Ambiente.InsereProduto(caixa.Loja, 783, "TORTA DE LIMAO", 9D)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        caixa.Dispose()
    End Sub

    Private Function TelaDeRelatorio(tela As GwOffice.EnumGw.DescricaoPerfilEnum) As GwVendas.frm_relatorio_base
        AmbienteCaixa.Define("relatorioSelecionado", tela)
        Dim form As New GwVendas.frm_relatorio_base(tela, GwVendas.OpcaoAberturaMenuEnum.ABERTURA_SISTEMA)
        form.NovoFormLoad()
        Return form
    End Function

    ''' <summary>A column of the rows that the report screen shows (its grid's data), every message box answered.</summary>
    Private Function ListaDoRelatorio(tela As GwOffice.EnumGw.DescricaoPerfilEnum, coluna As String) As String()
        Using mensagens As New RespondeMensagens()
            Using form = TelaDeRelatorio(tela)
                Dim dados = TryCast(form.grdControlRelatorio.DataSource, DataTable)
                Assert.NotNull(dados)
                Return dados.Rows.Cast(Of DataRow).Select(Function(l) CStr(l(coluna))).ToArray()
            End Using
        End Using
    End Function

    ''' <summary>The operators report lists the store's operators (whatever their contract).</summary>
    <Fact>
    Public Sub RelatorioDeOperadores_ListaOsOperadores()
        Assert.Equal({"LUANA"}, ListaDoRelatorio(GwOffice.EnumGw.DescricaoPerfilEnum.TelaCadastroOperadores, "nome"))
    End Sub

    ''' <summary>The payment forms report lists the store's payment forms.</summary>
    <Fact>
    Public Sub RelatorioDeFormasDeRecebimento_ListaAsFormas()
        Assert.Equal({"DINHEIRO", "VISA"}, ListaDoRelatorio(GwOffice.EnumGw.DescricaoPerfilEnum.TelaCadastroFormasRecebimento, "descricao"))
    End Sub

    ''' <summary>The products report, opened as the menu opens it (its default option, by group and subgroup), lists the store's products.</summary>
    <Fact>
    Public Sub ListagemDeProdutos_ListaOsProdutosDaLoja()
        Assert.Equal({"TORTA DE LIMAO"}, ListaDoRelatorio(GwOffice.EnumGw.DescricaoPerfilEnum.TelaRelCadastroProduto, "descricao"))
    End Sub
End Class
